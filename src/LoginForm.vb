Imports System.Data.SqlClient

''' <summary>
''' Log-in dialog shown by MainMenu before anything else. The server and database come from
''' My.Settings; the user name and password typed are the SQL Server login. The log-in succeeds
''' when a connection with them opens; then Configuration holds the connection string for every
''' screen and LoginUser holds the user name.
''' </summary>
Public Class LoginForm

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The editor's settings have no password character, so the text box inside the password
        ' editor masks what is typed.
        For Each c As Control In Me.TbxPassword.Controls
            If TypeOf c Is TextBox Then
                CType(c, TextBox).UseSystemPasswordChar = True
            End If
        Next
        Me.TbxPassword.Text = ""
        Me.TbxUserName.Focus()
    End Sub

    ''' <summary>
    ''' Builds "Data Source=...;Initial Catalog=...;User ID=...;Password=..." from the four values.
    ''' The builder quotes a value that holds ";" or quotes.
    ''' </summary>
    Private Function BuildConnectionString(ByVal dataSource As String, ByVal database As String, ByVal user As String, ByVal passwd As String) As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = dataSource
        csb.InitialCatalog = database
        csb.UserID = user
        csb.Password = passwd
        Return csb.ConnectionString
    End Function

    ''' <summary>
    ''' OK (also Enter): an empty user name or a login the server refuses shows a message and keeps
    ''' the dialog open; a connection that opens fills Configuration and returns OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Me.TbxUserName.Text.Trim = "" Then
            MsgBox("กรุณากรอกชื่อผู้ใช้ ก่อนเข้าสู่ระบบ")
            Me.TbxUserName.Focus()
            Exit Sub
        End If

        Dim dataSource As String = My.Settings.SqlServer
        Dim database As String = My.Settings.Database
        Dim user As String = Me.TbxUserName.Text.Trim
        Dim passwd As String = Me.TbxPassword.Text
        Dim connStr As String = BuildConnectionString(dataSource, database, user, passwd)

        ' The server decides: a refused login (or an unreachable server) shows its message and
        ' the dialog stays open for another try.
        Try
            Me.Cursor = Cursors.WaitCursor
            Using conn As New SqlConnection(connStr)
                conn.Open()
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            Me.TbxPassword.Focus()
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Configuration.CFDataSource = dataSource
        Configuration.CFDatabase = database
        Configuration.CFUser = user
        Configuration.CFPasswd = passwd
        Configuration.ConnectionStr = connStr
        Configuration.LoginUser = user

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Cancel (also Escape and closing the window) returns Cancel; MainMenu then ends the program.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
