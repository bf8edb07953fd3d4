Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' A photo box. The user chooses an image file with the "..." button or by double-clicking the
''' picture; the image is scaled down to LimitImageSize when one is set, and GetImageStream returns
''' it as bytes in ImageFormat for an Image parameter.
''' </summary>
Public Class ImageBox

    Private _imageFormat As ImageFormat = System.Drawing.Imaging.ImageFormat.Png
    Private _limitImageSize As Size = New Size(0, 0)

    ''' <summary>
    ''' The image shown, or Nothing.
    ''' </summary>
    Public Property Image() As Image
        Get
            Return Me.PictureBox1.Image
        End Get
        Set(ByVal value As Image)
            Dim old As Image = Me.PictureBox1.Image
            Me.PictureBox1.Image = value
            If old IsNot Nothing AndAlso old IsNot value Then
                old.Dispose()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The format GetImageStream writes (Png when not set).
    ''' </summary>
    Public Property ImageFormat() As ImageFormat
        Get
            Return _imageFormat
        End Get
        Set(ByVal value As ImageFormat)
            _imageFormat = If(value, System.Drawing.Imaging.ImageFormat.Png)
        End Set
    End Property

    ''' <summary>
    ''' The largest size a chosen image is kept at; a larger one is scaled down to fit, keeping its
    ''' proportions. A zero width or height sets no limit on that side; (0,0) sets none at all.
    ''' </summary>
    Public Property LimitImageSize() As Size
        Get
            Return _limitImageSize
        End Get
        Set(ByVal value As Size)
            _limitImageSize = value
        End Set
    End Property

    ''' <summary>
    ''' The image's bytes in ImageFormat as Byte(), or DBNull.Value when there is no image.
    ''' </summary>
    Public Function GetImageStream() As Object
        If Me.Image Is Nothing Then
            Return DBNull.Value
        End If
        Using ms As New MemoryStream
            Me.Image.Save(ms, _imageFormat)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Shows the image held in a Byte() (e.g. a PHOTO column). DBNull, Nothing, an empty array or
    ''' bytes that are not an image clear the box.
    ''' </summary>
    Public Sub LoadImageFromStream(ByVal data As Object)
        Dim bytes As Byte() = TryCast(data, Byte())
        If bytes Is Nothing OrElse bytes.Length = 0 Then
            Me.Image = Nothing
            Exit Sub
        End If
        Try
            Me.Image = ReadImage(bytes)
        Catch ex As Exception
            Me.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the image out of its stream, so the stream need not stay open.
    ''' </summary>
    Private Shared Function ReadImage(ByVal bytes As Byte()) As Image
        Using ms As New MemoryStream(bytes)
            Using img As Image = Global.System.Drawing.Image.FromStream(ms)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the image scaled down to fit LimitImageSize, or a copy at its own size.
    ''' </summary>
    Private Function FitToLimit(ByVal img As Image) As Image
        Dim scale As Double = 1.0
        If _limitImageSize.Width > 0 AndAlso img.Width > _limitImageSize.Width Then
            scale = Math.Min(scale, _limitImageSize.Width / img.Width)
        End If
        If _limitImageSize.Height > 0 AndAlso img.Height > _limitImageSize.Height Then
            scale = Math.Min(scale, _limitImageSize.Height / img.Height)
        End If
        If scale >= 1.0 Then
            Return New Bitmap(img)
        End If
        Dim w As Integer = Math.Max(1, CInt(Math.Round(img.Width * scale)))
        Dim h As Integer = Math.Max(1, CInt(Math.Round(img.Height * scale)))
        Return New Bitmap(img, w, h)
    End Function

    Private Sub ChooseImage()
        If Me.OpenFileDialog1.ShowDialog(Me.FindForm) <> DialogResult.OK Then
            Exit Sub
        End If
        Try
            Using img As Image = ReadImage(File.ReadAllBytes(Me.OpenFileDialog1.FileName))
                Me.Image = FitToLimit(img)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ChooseImage()
    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ChooseImage()
    End Sub
End Class
