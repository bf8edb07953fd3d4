''' <summary>
''' Date text conversions between the screens' dd/MM/yyyy boxes and the yyyy-MM-dd text the SQL
''' side reads with style 20. Years are Gregorian on both sides; no Buddhist-era shift is made.
''' </summary>
Module DateFunction

    ''' <summary>
    ''' Turns 'dd/MM/yyyy' into 'yyyy-MM-dd'. Blank input gives "" (callers test for it). Text that
    ''' is not a valid date is returned trimmed and unchanged, so the server reports the error.
    ''' </summary>
    Public Function ThDate2DBDate(ByVal thaiDate As String) As String
        If thaiDate Is Nothing OrElse thaiDate.Trim = "" Then
            Return ""
        End If
        Dim d As DateTime
        If DateTime.TryParseExact(thaiDate.Trim, New String() {"dd/MM/yyyy", "d/M/yyyy"}, _
                                  System.Globalization.CultureInfo.InvariantCulture, _
                                  System.Globalization.DateTimeStyles.None, d) Then
            Return d.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return thaiDate.Trim
    End Function

    ''' <summary>
    ''' Today's date as 'dd/MM/yyyy' (Gregorian), the form ThDate2DBDate accepts.
    ''' </summary>
    Public Function THDateNow() As String
        Return DateTime.Today.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
