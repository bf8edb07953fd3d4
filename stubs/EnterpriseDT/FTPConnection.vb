' Stand-in for the EnterpriseDT FTP client (EnterpriseDT.Net.Ftp.FTPConnection), which can't be had here.
' The transfers are handed to the framework's FtpWebRequest (binary, passive), one request per call.

Namespace EnterpriseDT.Net.Ftp

    Public Class FTPConnection
        Inherits ComponentModel.Component

        Private _connected As Boolean
        Private _directory As String = "/"

        Public Property ServerAddress As String
        Public Property ServerPort As Integer = 21
        Public Property UserName As String
        Public Property Password As String

        ''' <summary>Timeout of each request in milliseconds; 0 or less keeps the framework's default.</summary>
        Public Property Timeout As Integer

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _connected
            End Get
        End Property

        ''' <summary>Logs in: lists the FTP root with the credentials; throws when the server does not accept them.</summary>
        Public Sub Connect()
            _connected = False
            _directory = "/"
            ListNames("/")
            _connected = True
        End Sub

        Public Sub Close()
            _connected = False
        End Sub

        ''' <summary>The remote directory, absolute from the FTP root ("/a/b"). Setting it checks that the directory exists.</summary>
        Public WriteOnly Property ServerDirectory As String
            Set(value As String)
                CheckConnected()
                ListNames(value)
                _directory = value
            End Set
        End Property

        ''' <summary>Stores localPath as remoteFile in the current directory, replacing it if it exists.</summary>
        Public Sub UploadFile(localPath As String, remoteFile As String)
            CheckConnected()
            Dim request = CreateRequest(_directory & "/" & remoteFile, System.Net.WebRequestMethods.Ftp.UploadFile)
            Dim data = IO.File.ReadAllBytes(localPath)
            request.ContentLength = data.Length
            Using stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using
            request.GetResponse().Close()
        End Sub

        ''' <summary>Copies remoteFile of the current directory to localPath, replacing it if it exists.</summary>
        Public Sub DownloadFile(localPath As String, remoteFile As String)
            CheckConnected()
            Dim request = CreateRequest(_directory & "/" & remoteFile, System.Net.WebRequestMethods.Ftp.DownloadFile)
            Using response = request.GetResponse(), stream = response.GetResponseStream(), file = IO.File.Create(localPath)
                stream.CopyTo(file)
            End Using
        End Sub

        ''' <summary>The bare names of the entries of the current directory (NLST), exact case.</summary>
        Public Function GetFiles() As String()
            CheckConnected()
            Return ListNames(_directory)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub CheckConnected()
            If Not _connected Then Throw New InvalidOperationException("Not connected to the FTP server.")
        End Sub

        Private Function ListNames(directory As String) As String()
            Dim request = CreateRequest(directory.TrimEnd("/"c) & "/", System.Net.WebRequestMethods.Ftp.ListDirectory)
            Dim names As New List(Of String)()
            Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream())
                Dim line = reader.ReadLine()
                While line IsNot Nothing
                    line = line.TrimEnd(ChrW(13))
                    If line.Length > 0 Then names.Add(line.Substring(line.LastIndexOf("/"c) + 1))
                    line = reader.ReadLine()
                End While
            End Using
            Return names.ToArray()
        End Function

        ''' <summary>A request for an absolute path from the FTP root ("%2F" makes the path absolute, not
        ''' relative to the login directory); a path ending in "/" is a directory.</summary>
        Private Function CreateRequest(path As String, method As String) As System.Net.FtpWebRequest
            Dim segments = path.Split("/"c).Where(Function(s) s.Length > 0).Select(Function(s) Uri.EscapeDataString(s))
            Dim address As New Uri("ftp://" & ServerAddress & ":" & ServerPort & "/%2F" & String.Join("/", segments) & If(path.EndsWith("/"), "/", ""))
            Dim request = DirectCast(System.Net.WebRequest.Create(address), System.Net.FtpWebRequest)
            request.Method = method
            request.UseBinary = True
            request.UsePassive = True
            request.KeepAlive = False
            If Not String.IsNullOrEmpty(UserName) Then request.Credentials = New System.Net.NetworkCredential(UserName, Password)
            If Timeout > 0 Then
                request.Timeout = Timeout
                request.ReadWriteTimeout = Timeout
            End If
            Return request
        End Function
    End Class

End Namespace
