' Stands in for Microsoft SQL Server: one client connection. Logs in to MariaDB with the LOGIN7 user, password
' and database, then runs each SQL batch, RPC (sp_executesql or a named procedure) and transaction request
' there, and answers with TDS tokens.
Imports System.Numerics

Public Class Session
    ' Thai_CI_AS: LCID 0x041E, flags 0x0D, sort id 0 (code page 874).
    Private Shared ReadOnly Collation As Byte() = {&H1E, &H4, &HD0, 0, 0}
    Private Shared ReadOnly Day0 As New DateTime(1900, 1, 1)
    Private Shared lastTranId As Long

    Private ReadOnly client As TcpClient
    Private ReadOnly mariaPort As Integer
    Private tds As TdsStream
    Private db As MySqlConnection
    Private tranId As Long

    Public Sub New(client As TcpClient, mariaPort As Integer)
        Me.client = client
        Me.mariaPort = mariaPort
    End Sub

    Public Sub Run()
        Try
            tds = New TdsStream(client.GetStream())
            Do
                Dim m = tds.ReadMessage()
                If m Is Nothing Then Exit Do
                If (m.Status And 8) <> 0 Then ResetSession()
                Select Case m.Type
                    Case &H12
                        PreLogin()
                    Case &H10
                        If Not Login(m.Data) Then Exit Do
                    Case &H1
                        Batch(m.Data)
                    Case &H3
                        Rpc(m.Data)
                    Case &HE
                        TransactionRequest(m.Data)
                    Case &H6
                        ' An attention is only acknowledged here. Each request runs to completion
                        ' on this thread before the next message is read, so nothing is left to
                        ' cancel, whereas SQL Server interrupts the request that is running.
                        tds.Done(&HFD, &H20, 0, 0)
                    Case Else
                        tds.ErrorToken(50000, 16, "The SQL Server stand-in does not handle TDS message type " & m.Type & ".")
                        tds.Done(&HFD, 2, 0, 0)
                End Select
                tds.Flush(True)
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("session ended: " & ex.GetType().Name & ": " & ex.Message)
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ' Status 0x08 RESETCONNECTION (a pooled connection reused): an open transaction is rolled back.
    Private Sub ResetSession()
        ' Only an open transaction is undone here. SQL Server's reset also clears the session's
        ' SET options, temporary tables and other session state, which here stay on the MariaDB
        ' connection.
        If tranId <> 0 Then
            Try
                Exec("ROLLBACK")
            Catch ex As Exception
                Console.Error.WriteLine("reset: " & ex.Message)
            End Try
            tranId = 0
        End If
    End Sub

    Private Sub PreLogin()
        ' VERSION 12.0.2000, ENCRYPTION 2 (not supported), INSTOPT 0, THREADID empty, MARS 0.
        tds.Raw({&H0, &H0, &H1A, &H0, &H6, &H1, &H0, &H20, &H0, &H1, &H2, &H0, &H21, &H0, &H1,
                 &H3, &H0, &H22, &H0, &H0, &H4, &H0, &H22, &H0, &H1, &HFF,
                 &HC, &H0, &H7, &HD0, &H0, &H0, &H2, &H0, &H0})
    End Sub

    Private Shared Function LoginString(d As Byte(), offset As Integer) As String
        Dim ib = BitConverter.ToUInt16(d, offset), cch = BitConverter.ToUInt16(d, offset + 2)
        Return Encoding.Unicode.GetString(d, ib, cch * 2)
    End Function

    Private Function Login(d As Byte()) As Boolean
        Dim user = LoginString(d, 40), database = LoginString(d, 68)
        Dim ib = BitConverter.ToUInt16(d, 44), cch = BitConverter.ToUInt16(d, 46)
        Dim pw(cch * 2 - 1) As Byte
        For i = 0 To pw.Length - 1
            Dim b = d(ib + i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And 255)
        Next
        Dim size = BitConverter.ToInt32(d, 8)
        If size < 512 OrElse size > 32767 Then size = 4096
        Dim cs As New MySqlConnectionStringBuilder With {
            .Server = "127.0.0.1", .Port = CUInt(mariaPort), .UserID = user, .Password = Encoding.Unicode.GetString(pw),
            .Database = database, .AllowUserVariables = True, .CharacterSet = "utf8mb4", .ConvertZeroDateTime = True,
            .AllowZeroDateTime = False, .Pooling = False, .GuidFormat = MySqlGuidFormat.None, .DefaultCommandTimeout = 0}
        Try
            db = New MySqlConnection(cs.ConnectionString)
            db.Open()
            Exec("SET SESSION sql_mode = 'MSSQL'")
        Catch ex As Exception
            Console.Error.WriteLine("login of '" & user & "' refused: " & ex.Message)
            tds.ErrorToken(18456, 14, "Login failed for user '" & user & "'.")
            tds.Done(&HFD, 2, 0, 0)
            tds.Flush(True)
            Return False
        End Try
        tds.EnvChange(1, database, "master")
        tds.EnvChangeBytes(7, Collation, {})
        tds.EnvChange(2, "us_english", "")
        tds.EnvChange(4, size.ToString(), size.ToString())
        tds.U8(&HAD)
        tds.U16(50)
        tds.U8(1)
        tds.Raw({&H74, 0, 0, 4})
        tds.BVarchar("Microsoft SQL Server")
        tds.Raw({12, 0, 7, &HD0})
        tds.Done(&HFD, 0, 0, 0)
        tds.PacketSize = size
        Return True
    End Function

    Private Sub Exec(sql As String)
        Using cmd As New MySqlCommand(sql, db)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Batch(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim sql = r.Ucs((d.Length - r.Pos) \ 2)
        Run(TSql.Translate(sql), New List(Of MySqlParameter), &HFD)
    End Sub

    ' Transaction Manager request: begin (5), commit (7), rollback (8) on the MariaDB connection.
    Private Sub TransactionRequest(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Try
            Select Case request
                Case 5
                    Dim iso = r.U8()
                    ' Levels 0 and 5 (snapshot) leave MariaDB's isolation level as it is, whereas
                    ' SQL Server switches to snapshot isolation for 5.
                    If iso >= 1 AndAlso iso <= 4 Then Exec("SET TRANSACTION ISOLATION LEVEL " & {"READ UNCOMMITTED", "READ COMMITTED", "REPEATABLE READ", "SERIALIZABLE"}(iso - 1))
                    Exec("START TRANSACTION")
                    tranId = Threading.Interlocked.Increment(lastTranId)
                    tds.EnvChangeBytes(8, BitConverter.GetBytes(tranId), {})
                Case 7, 8
                    Dim commit = request = 7
                    Exec(If(commit, "COMMIT", "ROLLBACK"))
                    If tranId <> 0 Then tds.EnvChangeBytes(If(commit, 9, 10), {}, BitConverter.GetBytes(tranId))
                    tranId = 0
            End Select
            tds.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            tds.ErrorToken(ErrorNumber(ex), 16, ex.Message)
            tds.Done(&HFD, 2, 0, 0)
        End Try
    End Sub

    Private Shared Function ErrorNumber(ex As Exception) As Integer
        Dim me1 = TryCast(ex, MySqlException)
        Return If(me1 IsNot Nothing AndAlso me1.Number <> 0, me1.Number, 50000)
    End Function

    Private Sub Rpc(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim nameLen = r.U16()
        Dim procName As String = If(nameLen = &HFFFF, "#" & r.U16(), r.Ucs(nameLen))
        r.U16() ' option flags
        Dim pars As New List(Of KeyValuePair(Of String, Object))
        Try
            While Not r.AtEnd AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &H80
                Dim name = r.BVarchar()
                r.U8() ' status (output parameters are not used by the program)
                pars.Add(New KeyValuePair(Of String, Object)(name, ReadValue(r)))
            End While
        Catch ex As Exception
            tds.ErrorToken(50000, 16, "RPC parameter: " & ex.Message)
            tds.Done(&HFE, 2, &HE0, 0)
            Return
        End Try
        Dim sql As String, args As New List(Of MySqlParameter)
        ' Of the numbered system procedures, only 10 is run as a statement here. Any other number,
        ' such as "#11", goes to ProcedureCall as a procedure of that name, whereas SQL Server
        ' runs sp_prepare, sp_execute and the rest.
        If procName = "#10" OrElse procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            sql = TSql.Translate(CStr(pars(0).Value))
            For Each p In pars.Skip(2)
                args.Add(New MySqlParameter("@" & p.Key.TrimStart("@"c), TSql.FixValue(p.Value, AddressOf IsDateColumn, p.Key.TrimStart("@"c))))
            Next
        Else
            Try
                sql = ProcedureCall(procName, pars, args)
            Catch ex As Exception
                tds.ErrorToken(ErrorNumber(ex), 16, ex.Message)
                tds.Done(&HFE, 2, &HE0, 0)
                Return
            End Try
        End If
        If Run(sql, args, &HFF) Then
            ' The return status is always 0 here, whatever the procedure did, whereas SQL Server
            ' sends the procedure's own RETURN value.
            tds.U8(&H79)
            tds.I32(0)
            tds.Done(&HFE, 0, &HE0, 0)
        Else
            tds.Done(&HFE, 2, &HE0, 0)
        End If
    End Sub

    ' Whether a column of that name in the current database is a date/datetime (the program names its parameters
    ' after the columns they set).
    Private Function IsDateColumn(name As String) As Boolean
        Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND COLUMN_NAME = @n AND DATA_TYPE IN ('datetime', 'date', 'timestamp')", db)
            cmd.Parameters.AddWithValue("@n", name)
            Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ' CALL db.proc(...) with the RPC parameters matched by name to the procedure's own parameters; missing ones are NULL.
    Private Function ProcedureCall(procName As String, pars As List(Of KeyValuePair(Of String, Object)), args As List(Of MySqlParameter)) As String
        Dim proc = TSql.ProcName(procName)
        Dim name = proc.Name, schema = If(proc.Db, db.Database)
        Dim names As New List(Of String)
        Using cmd As New MySqlCommand("SELECT PARAMETER_NAME FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = @s AND SPECIFIC_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", db)
            cmd.Parameters.AddWithValue("@s", schema)
            cmd.Parameters.AddWithValue("@n", name)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    names.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Dim marks As New List(Of String)
        For Each n In names
            Dim found = pars.FindIndex(Function(p) p.Key.TrimStart("@"c).Equals(n, StringComparison.OrdinalIgnoreCase))
            If found < 0 Then
                ' A parameter the client omits is passed as NULL even if the procedure declares a
                ' default, whereas SQL Server applies the declared default or reports the missing
                ' parameter.
                marks.Add("NULL")
            Else
                marks.Add("@_a" & args.Count)
                args.Add(New MySqlParameter("@_a" & args.Count, TSql.FixValue(pars(found).Value)))
            End If
        Next
        Return "CALL `" & schema & "`.`" & name & "`(" & String.Join(", ", marks) & ")"
    End Function

    ' One RPC parameter value after its TYPE_INFO; DBNull for NULL. Only the types Mono's SqlClient sends for the
    ' program's parameters: intn, bitn, floatn, datetimen, numericn, nvarchar, varchar, varbinary and image.
    Private Shared Function ReadValue(r As TdsReader) As Object
        Dim type = r.U8()
        Select Case type
            Case &H26, &H68, &H6D, &H6F
                r.U8()
                Dim n = r.U8()
                If n = 0 Then Return DBNull.Value
                Select Case type
                    Case &H26 : Return If(n = 1, CObj(r.U8()), If(n = 2, CObj(CShort(r.U16())), If(n = 4, CObj(r.I32()), CObj(r.I64()))))
                    Case &H68 : Return r.U8() <> 0
                    Case &H6D : Return If(n = 4, CObj(BitConverter.ToSingle(r.Bytes(4), 0)), CObj(BitConverter.ToDouble(r.Bytes(8), 0)))
                    Case Else
                        Dim days = r.I32(), ticks = CLng(CUInt(r.I32() And &HFFFFFFFFL))
                        Return Day0.AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
                End Select
            Case &H6C
                r.U8()
                r.U8()
                Dim scale = r.U8(), n = r.U8()
                If n = 0 Then Return DBNull.Value
                Dim positive = r.U8() = 1
                Dim mag(15) As Byte
                Buffer.BlockCopy(r.Bytes(n - 1), 0, mag, 0, n - 1)
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), Not positive, scale)
            Case &HE7, &HA7, &HA5
                Dim maxLen = r.U16()
                Dim coll = If(type = &HA5, Nothing, r.Bytes(5))
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    b = r.Plp()
                Else
                    Dim n = r.U16()
                    b = If(n = &HFFFF, Nothing, r.Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If type = &HA5 Then Return b
                Return If(type = &HE7, Encoding.Unicode.GetString(b), CodePage(coll).GetString(b))
            Case &H22
                r.I32()
                Dim n = r.I32()
                Return If(n = -1, CObj(DBNull.Value), r.Bytes(n))
            Case Else
                Throw New NotSupportedException("TDS type 0x" & type.ToString("X2") & " is not a parameter type the program sends; the stand-in does not read it")
        End Select
    End Function

    ' The code page of a collation (its LCID); Thai_CI_AS gives 874.
    Private Shared Function CodePage(coll As Byte()) As Encoding
        Try
            Dim lcid = coll(0) Or (coll(1) << 8) Or ((coll(2) And 15) << 16)
            Return Encoding.GetEncoding(New CultureInfo(lcid).TextInfo.ANSICodePage)
        Catch ex As Exception
            Return Encoding.GetEncoding(874)
        End Try
    End Function

    ' Runs one translated statement text and writes its result sets and counts; False after an error.
    Private Function Run(sql As String, args As List(Of MySqlParameter), doneToken As Integer) As Boolean
        Try
            Dim affected As Integer
            Using cmd As New MySqlCommand(sql, db)
                cmd.Parameters.AddRange(args.ToArray())
                Using rd = cmd.ExecuteReader()
                    Do
                        If rd.FieldCount > 0 Then SendResultSet(rd, doneToken)
                    Loop While rd.NextResult()
                    affected = rd.RecordsAffected
                End Using
            End Using
            If affected >= 0 Then
                tds.Done(doneToken, &H10, &HC5, affected)
            ElseIf doneToken = &HFD Then
                tds.Done(doneToken, 0, 0, 0)
            End If
            Return True
        Catch ex As Exception
            If Not TypeOf ex Is MySqlException Then Console.Error.WriteLine("statement failed: " & ex.ToString())
            tds.ErrorToken(ErrorNumber(ex), 16, ex.Message)
            If doneToken = &HFD Then tds.Done(doneToken, 2, 0, 0)
            Return False
        End Try
    End Function

    ' COLMETADATA, ROWs and a DONE whose count is not added (CurCmd 0xC1, SELECT).
    ' Strings go as nvarchar(max), integers as int, decimals as decimal(38,s), dates as datetime, blobs as varbinary(max).
    Private Sub SendResultSet(rd As MySqlDataReader, doneToken As Integer)
        Dim n = rd.FieldCount
        Dim kinds(n - 1) As Char, scales(n - 1) As Integer
        Dim schema = rd.GetSchemaTable()
        tds.U8(&H81)
        tds.U16(n)
        For i = 0 To n - 1
            Dim t = rd.GetFieldType(i)
            tds.I32(0)
            tds.U16(1)
            If t Is GetType(Boolean) Then
                kinds(i) = "x"c : tds.Raw({&H68, 1})
            ElseIf t Is GetType(Byte) OrElse t Is GetType(SByte) OrElse t Is GetType(Short) OrElse t Is GetType(UShort) OrElse
                   t Is GetType(Integer) OrElse t Is GetType(UInteger) OrElse t Is GetType(Long) OrElse t Is GetType(ULong) Then
                kinds(i) = "i"c : tds.Raw({&H26, 4})
            ElseIf t Is GetType(Decimal) Then
                Dim sc = schema.Rows(i)("NumericScale")
                scales(i) = If(IsDBNull(sc), 0, Math.Min(CInt(sc), 38))
                kinds(i) = "d"c : tds.Raw({&H6A, 17, 38, CByte(scales(i))})
            ElseIf t Is GetType(DateTime) Then
                kinds(i) = "t"c : tds.Raw({&H6F, 8})
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                kinds(i) = "f"c : tds.Raw({&H6D, 8})
            ElseIf t Is GetType(Byte()) Then
                kinds(i) = "b"c : tds.Raw({&HA5, &HFF, &HFF})
            Else
                kinds(i) = "s"c : tds.Raw({&HE7, &HFF, &HFF}) : tds.Raw(Collation)
            End If
            tds.BVarchar(rd.GetName(i))
        Next
        Dim rows = 0L
        While rd.Read()
            tds.U8(&HD1)
            For i = 0 To n - 1
                WriteValue(kinds(i), scales(i), rd.GetValue(i))
            Next
            rows += 1
            tds.Flush(False)
        End While
        tds.Done(doneToken, &H11, &HC1, rows)
    End Sub

    Private Sub WriteValue(kind As Char, scale As Integer, v As Object)
        Dim isNull = v Is Nothing OrElse IsDBNull(v)
        Select Case kind
            Case "s"c
                tds.Plp(If(isNull, Nothing, Encoding.Unicode.GetBytes(If(TypeOf v Is IFormattable, DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture), v.ToString()))))
            Case "b"c
                tds.Plp(If(isNull, Nothing, DirectCast(v, Byte())))
            Case "x"c
                If isNull Then tds.U8(0) Else tds.U8(1) : tds.U8(If(CBool(v), 1, 0))
            Case "i"c
                If isNull Then
                    tds.U8(0)
                Else
                    Dim l = If(TypeOf v Is ULong, CLng(Math.Min(CULng(v), CULng(Long.MaxValue))), Convert.ToInt64(v))
                    ' Always int: SQL Server's COUNT(*) is int (MariaDB gives BIGINT) and the program's integers fit.
                    tds.U8(4)
                    ' A value outside the int range is clamped rather than sent as bigint, so
                    ' 3000000000 arrives as 2147483647, whereas SQL Server sends a bigint column
                    ' in eight bytes.
                    tds.I32(CInt(Math.Max(Math.Min(l, Integer.MaxValue), Integer.MinValue)))
                End If
            Case "f"c
                If isNull Then tds.U8(0) Else tds.U8(8) : tds.Raw(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case "t"c
                Dim dt = If(isNull, Nothing, CType(v, DateTime))
                If isNull OrElse dt.Year < 1753 Then
                    tds.U8(0)
                Else
                    Dim days = CInt((dt.Date - Day0).TotalDays)
                    Dim ticks = CLng(Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                    If ticks >= 300L * 86400 Then days += 1 : ticks = 0
                    tds.U8(8)
                    tds.I32(days)
                    tds.I32(CInt(ticks))
                End If
            Case "d"c
                If isNull Then
                    tds.U8(0)
                Else
                    Dim dec = CDec(v), bits = Decimal.GetBits(dec)
                    Dim mag = (New BigInteger(CUInt(bits(2) And &HFFFFFFFFL)) << 64) Or (New BigInteger(CUInt(bits(1) And &HFFFFFFFFL)) << 32) Or New BigInteger(CUInt(bits(0) And &HFFFFFFFFL))
                    Dim s = (bits(3) >> 16) And 255
                    mag = If(s <= scale, mag * BigInteger.Pow(10, scale - s), mag / BigInteger.Pow(10, s - scale))
                    Dim b(15) As Byte, mb = mag.ToByteArray()
                    Buffer.BlockCopy(mb, 0, b, 0, Math.Min(mb.Length, 16))
                    tds.U8(17)
                    tds.U8(If(dec < 0, 0, 1))
                    tds.Raw(b)
                End If
        End Select
    End Sub

End Class
