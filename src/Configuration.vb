''' <summary>
''' Holds the login name and database connection settings as module-wide strings, all starting
''' empty; GetSqlConnString returns ConnectionStr unchanged.
''' </summary>
Module Configuration
    Public LoginUser As String = ""
    Public ConnectionStr As String = ""
    Public CFDataSource As String = ""
    Public CFDatabase As String = ""
    Public CFUser As String = ""
    Public CFPasswd As String = ""

    Public Function GetSqlConnString() As String
        Return ConnectionStr
    End Function
End Module
