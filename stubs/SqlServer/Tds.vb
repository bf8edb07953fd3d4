' Stands in for Microsoft SQL Server: the TDS packet layer. Reads a request up to its EOM packet and writes
' responses as tokens, split into packets of the negotiated size.

Public Class TdsMessage
    Public Type As Byte
    Public Status As Byte
    Public Data As Byte()
End Class

' Reads the fields of one request's payload.
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function

    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Ucs(chars As Integer) As String
        Pos += chars * 2
        Return Encoding.Unicode.GetString(Data, Pos - chars * 2, chars * 2)
    End Function

    Public Function BVarchar() As String
        Return Ucs(U8())
    End Function

    ' ALL_HEADERS in front of batches, RPCs and transaction requests (only a transaction descriptor is sent).
    Public Sub SkipAllHeaders()
        Pos += BitConverter.ToInt32(Data, Pos)
    End Sub

    ' Partially length-prefixed value: total length, chunks, zero terminator. Nothing for NULL.
    Public Function Plp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class

' The connection's stream: reads requests and buffers the response tokens.
Public Class TdsStream
    Private ReadOnly s As Stream
    Private buf As New MemoryStream()
    Public PacketSize As Integer = 4096

    Public Sub New(stream As Stream)
        s = stream
    End Sub

    Private Function ReadExact(b As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim k = s.Read(b, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function

    ' One request, its packets joined up to EOM; Nothing when the client has gone.
    Public Function ReadMessage() As TdsMessage
        Dim hdr(7) As Byte
        Dim ms As New MemoryStream()
        Dim msg As TdsMessage = Nothing
        Do
            If Not ReadExact(hdr, 8) Then Return Nothing
            Dim len = hdr(2) * 256 + hdr(3) - 8
            Dim body(len - 1) As Byte
            If Not ReadExact(body, len) Then Return Nothing
            If msg Is Nothing Then msg = New TdsMessage With {.Type = hdr(0), .Status = hdr(1)}
            ms.Write(body, 0, len)
            If (hdr(1) And 1) <> 0 Then Exit Do
        Loop
        msg.Data = ms.ToArray()
        Return msg
    End Function

    ' Sends the full packets buffered so far; with last = True also the rest, marked EOM.
    Public Sub Flush(last As Boolean)
        Dim data = buf.GetBuffer(), total = CInt(buf.Length), pos = 0, max = PacketSize - 8
        While total - pos > max
            SendPacket(data, pos, max, 0)
            pos += max
        End While
        If last Then
            SendPacket(data, pos, total - pos, 1)
            pos = total
        End If
        Dim rest As New MemoryStream()
        rest.Write(data, pos, total - pos)
        buf = rest
    End Sub

    Private Sub SendPacket(data As Byte(), pos As Integer, n As Integer, status As Byte)
        Dim p(n + 7) As Byte
        p(0) = 4
        p(1) = status
        p(2) = CByte((n + 8) >> 8)
        p(3) = CByte((n + 8) And 255)
        p(6) = 1
        Buffer.BlockCopy(data, pos, p, 8, n)
        s.Write(p, 0, p.Length)
    End Sub

    Public Sub U8(v As Integer)
        buf.WriteByte(CByte(v And 255))
    End Sub

    Public Sub U16(v As Integer)
        U8(v)
        U8(v >> 8)
    End Sub

    Public Sub I32(v As Integer)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(v As Long)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Public Sub Raw(b As Byte())
        buf.Write(b, 0, b.Length)
    End Sub

    Public Sub BVarchar(v As String)
        U8(v.Length)
        Raw(Encoding.Unicode.GetBytes(v))
    End Sub

    Public Sub UsVarchar(v As String)
        U16(v.Length)
        Raw(Encoding.Unicode.GetBytes(v))
    End Sub

    ' PLP value in one chunk (nvarchar(max), varbinary(max)); Nothing is NULL.
    Public Sub Plp(b As Byte())
        If b Is Nothing Then
            I64(-1)
            Return
        End If
        I64(b.Length)
        If b.Length > 0 Then
            I32(b.Length)
            Raw(b)
        End If
        I32(0)
    End Sub

    ' DONE (FD), DONEPROC (FE) or DONEINPROC (FF).
    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        U8(token)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        U8(&HE3)
        U16(3 + 2 * (newValue.Length + oldValue.Length))
        U8(type)
        BVarchar(newValue)
        BVarchar(oldValue)
    End Sub

    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        U8(&HE3)
        U16(3 + newValue.Length + oldValue.Length)
        U8(type)
        U8(newValue.Length)
        Raw(newValue)
        U8(oldValue.Length)
        Raw(oldValue)
    End Sub

    Public Sub ErrorToken(number As Integer, cls As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        U8(&HAA)
        U16(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 1 + 4)
        I32(number)
        U8(1)
        U8(cls)
        UsVarchar(message)
        BVarchar("")
        BVarchar("")
        I32(1)
    End Sub
End Class
