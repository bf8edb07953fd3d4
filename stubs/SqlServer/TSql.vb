' Stands in for Microsoft SQL Server: rewrites the T-SQL forms of the program's inline SQL into MariaDB SQL
' (run with sql_mode MSSQL, which already takes [bracketed] names; column names that MariaDB reserves, such as
' DAY_HOUR, get brackets). Parameters keep their @names and are bound
' by name; text inside string literals is left alone.
Public Module TSql

    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    Public Function Translate(sql As String) As String
        Dim literals As New List(Of String)
        sql = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m)
                                                       literals.Add(m.Value)
                                                       Return ChrW(1) & (literals.Count - 1) & ChrW(2)
                                                   End Function)
        sql = Regex.Replace(sql, "\bgetdate\s*\(\s*\)", "NOW()", Opt)
        sql = Regex.Replace(sql, "\bdelete\s+(?!from\b)([\w\[\].]+)\s+where\b", "delete from $1 where", Opt)
        sql = Regex.Replace(sql, "(?<![\w\[`])(DAY_HOUR|DAY_MINUTE|DAY_SECOND|HOUR_MINUTE|HOUR_SECOND|MINUTE_SECOND)\b(?![\]`])", "[$1]", Opt)
        sql = Converts(sql)
        sql = OuterJoin(sql)
        sql = ExecCall(sql)
        Return Regex.Replace(sql, ChrW(1) & "(\d+)" & ChrW(2), Function(m) literals(CInt(m.Groups(1).Value)))
    End Function

    ' String parameter values in en-US or invariant DateTime text ('3/21/2024 12:00:00 AM', '03/21/2024 00:00:00')
    ' become 'yyyy-MM-dd HH:mm:ss'. A bare time ('08:00:00') for a date column (isDateColumn(name)) becomes
    ' '1900-01-01 08:00:00', as SQL Server converts it.
    Public Function FixValue(v As Object, Optional isDateColumn As Func(Of String, Boolean) = Nothing, Optional name As String = Nothing) As Object
        Dim s = TryCast(v, String), d As DateTime
        If s IsNot Nothing AndAlso s.Length <= 22 AndAlso
           DateTime.TryParseExact(s.Trim(), {"M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End If
        If s IsNot Nothing AndAlso isDateColumn IsNot Nothing AndAlso Regex.IsMatch(s.Trim(), "^\d{1,2}:\d{2}(:\d{2}(\.\d{1,3})?)?$") AndAlso
           isDateColumn(name) Then
            Return "1900-01-01 " & s.Trim()
        End If
        Return v
    End Function

    ' CONVERT(type, x[, style]) with a T-SQL type first; x may hold nested parentheses and CONVERTs.
    Private Function Converts(sql As String) As String
        Dim re As New Regex("\bconvert\s*\(", Opt)
        Dim m = re.Match(sql)
        While m.Success
            Dim i = m.Index + m.Length, depth = 1, argStart = i
            Dim args As New List(Of String)
            While i < sql.Length AndAlso depth > 0
                Select Case sql(i)
                    Case "("c
                        depth += 1
                    Case ")"c
                        depth -= 1
                        If depth = 0 Then args.Add(sql.Substring(argStart, i - argStart))
                    Case ","c
                        If depth = 1 Then args.Add(sql.Substring(argStart, i - argStart)) : argStart = i + 1
                End Select
                i += 1
            End While
            Dim rep = If(depth = 0, ConvertTo(args), Nothing)
            If rep Is Nothing Then
                m = re.Match(sql, m.Index + m.Length)
            Else
                sql = sql.Substring(0, m.Index) & rep & sql.Substring(i)
                m = re.Match(sql, m.Index + rep.Length)
            End If
        End While
        Return sql
    End Function

    ' CONVERT(VARCHAR(n), x, 103 | 114 | 20) and CONVERT(DATETIME, x, 20), the forms the program's SQL uses (and 120, as 20,
    ' which the tests use).
    Private Function ConvertTo(args As List(Of String)) As String
        If args.Count <> 3 Then Return Nothing
        Dim t = Regex.Match(args(0).Trim(), "^(?:varchar\s*\(\s*(\d+)\s*\)|datetime)$", Opt)
        If Not t.Success Then Return Nothing
        Dim x = Converts(args(1).Trim()), n = t.Groups(1).Value
        Select Case args(2).Trim()
            Case "103" : If n <> "" Then Return "LEFT(DATE_FORMAT(" & x & ",'%d/%m/%Y')," & n & ")"
            Case "114" : If n <> "" Then Return "LEFT(DATE_FORMAT(" & x & ",'%H:%i:%s')," & n & ")"
            Case "20", "120" : Return If(n = "", "CAST(" & x & " AS DATETIME)", "LEFT(DATE_FORMAT(" & x & ",'%Y-%m-%d %H:%i:%s')," & n & ")")
        End Select
        Return Nothing
    End Function

    ' from A X, B Y where X.c *= Y.c and ... -> from A X LEFT JOIN B Y ON X.c = Y.c AND <conditions on Y only> where <the rest>
    Private Function OuterJoin(sql As String) As String
        Dim m = Regex.Match(sql, "\bfrom\s+([\w\[\].]+)\s+(\w+)\s*,\s*([\w\[\].]+)\s+(\w+)\s+where\s+(.*)$", Opt)
        If Not m.Success OrElse Not m.Groups(5).Value.Contains("*=") Then Return sql
        Dim where = m.Groups(5).Value, tail = ""
        Dim tm = Regex.Match(where, "\b(order|group)\s+by\b.*$", Opt)
        If tm.Success Then
            tail = " " & tm.Value
            where = where.Substring(0, tm.Index)
        End If
        Dim conds = SplitAnd(where)
        Dim j = conds.FindIndex(Function(c) c.Contains("*="))
        Dim jm = Regex.Match(conds(j), "^(\w+)\.(\w+)\s*\*=\s*(\w+)\.(\w+)$")
        If Not jm.Success Then Return sql
        Dim outerAlias = jm.Groups(1).Value, innerAlias = jm.Groups(3).Value
        Dim first = m.Groups(2).Value.Equals(outerAlias, StringComparison.OrdinalIgnoreCase)
        Dim outerTable = If(first, m.Groups(1).Value & " " & m.Groups(2).Value, m.Groups(3).Value & " " & m.Groups(4).Value)
        Dim innerTable = If(first, m.Groups(3).Value & " " & m.Groups(4).Value, m.Groups(1).Value & " " & m.Groups(2).Value)
        If Not (first OrElse m.Groups(4).Value.Equals(outerAlias, StringComparison.OrdinalIgnoreCase)) Then Return sql
        Dim onConds As New List(Of String) From {conds(j).Replace("*=", "=")}
        Dim rest As New List(Of String)
        For k = 0 To conds.Count - 1
            If k = j Then Continue For
            Dim refs = Regex.Matches(conds(k), "\b([A-Za-z_]\w*)\s*\.").Cast(Of Match)().Select(Function(r) r.Groups(1).Value).ToList()
            If refs.Count > 0 AndAlso refs.All(Function(r) r.Equals(innerAlias, StringComparison.OrdinalIgnoreCase)) Then
                onConds.Add(conds(k))
            Else
                rest.Add(conds(k))
            End If
        Next
        Return sql.Substring(0, m.Index) & "from " & outerTable & " LEFT JOIN " & innerTable & " ON " & String.Join(" AND ", onConds) &
               If(rest.Count > 0, " where " & String.Join(" and ", rest), "") & tail
    End Function

    ' The conditions joined by top-level AND.
    Private Function SplitAnd(s As String) As List(Of String)
        Dim parts As New List(Of String), last = 0
        For Each a As Match In Regex.Matches(s, "\band\b", Opt)
            Dim before = s.Substring(0, a.Index)
            If before.Count(Function(c) c = "("c) = before.Count(Function(c) c = ")"c) Then
                parts.Add(s.Substring(last, a.Index - last).Trim())
                last = a.Index + a.Length
            End If
        Next
        parts.Add(s.Substring(last).Trim())
        Return parts
    End Function

    ' exec SERVER.DB.DBO.PROC @a, @b, @c (linked server, positional) -> CALL DB.PROC(@a, @b, @c)
    Private Function ExecCall(sql As String) As String
        Dim m = Regex.Match(sql, "^\s*exec(?:ute)?\s+([\w\[\].]+)\s*(.*?)\s*;?\s*$", Opt)
        If Not m.Success Then Return sql
        Dim p = ProcName(m.Groups(1).Value)
        Return "CALL " & If(p.Db Is Nothing, "", p.Db & ".") & p.Name & "(" & m.Groups(2).Value & ")"
    End Function

    ' [SERVER.]DB.DBO.PROC or PROC, brackets removed: the database (Nothing when not named) and the procedure.
    Public Function ProcName(text As String) As (Db As String, Name As String)
        Dim parts = text.Replace("[", "").Replace("]", "").Split("."c)
        Return (If(parts.Length >= 3, parts(parts.Length - 3), Nothing), parts(parts.Length - 1))
    End Function

End Module
