''' <summary>
''' Helpers shared by every screen. Members are called both qualified and unqualified.
''' </summary>
Module GlobalFunction

    ''' <summary>
    ''' Turns a text box value into a SQL parameter value: blank or whitespace text gives DBNull.Value,
    ''' anything else the trimmed text, so empty boxes are stored as NULL.
    ''' </summary>
    Public Function ParamText(ByVal value As String) As Object
        If value Is Nothing OrElse value.Trim = "" Then
            Return DBNull.Value
        End If
        Return value.Trim
    End Function

    ''' <summary>
    ''' Returns an FTP connection set up from My.Settings (address, port, user, password). It is not
    ''' connected; the caller sets ServerDirectory after Connect and closes it when done.
    ''' </summary>
    Public Function GetFTPConnection() As EnterpriseDT.Net.Ftp.FTPConnection
        Dim ftp As New EnterpriseDT.Net.Ftp.FTPConnection
        ftp.ServerAddress = My.Settings.FtpServer
        ftp.ServerPort = My.Settings.FtpPort
        ftp.UserName = My.Settings.FtpUser
        ftp.Password = My.Settings.FtpPassword
        Return ftp
    End Function
End Module
