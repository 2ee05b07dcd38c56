''' <summary>
''' Shows a single picture in a fixed dialog.
''' </summary>
Public Class largeImage
    Public Sub New(ByVal wImage As Image)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call
        If wImage Is Nothing Then

        Else
            PictureBox1.Image = wImage

        End If
    End Sub
    Public Sub New(ByVal wImage As String)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        If wImage Is Nothing Then

        Else
            PictureBox1.ImageLocation = wImage
            ' Loads the image synchronously so that Image is set before its size is read on the
            ' next lines.
            PictureBox1.Load()

            PictureBox1.Width = PictureBox1.Image.Width
            PictureBox1.Height = PictureBox1.Image.Height

            MinimumSize = New Size(PictureBox1.Image.Width, PictureBox1.Image.Height)

        End If
    End Sub

    Public Sub New(ByVal wImage As MyIceCat.ProductGalleryProductPicture)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        If wImage Is Nothing Then

        Else
            PictureBox1.ImageLocation = wImage.Pic

            ' If either dimension is missing, the file is read to get both sizes.
            If wImage.PicWidth Is Nothing Or wImage.PicHeight Is Nothing Then
                Dim oImage As Image = Image.FromFile(wImage.Pic)
                ' The sizes are written back onto the passed picture object.
                wImage.PicWidth = oImage.Width
                wImage.PicHeight = oImage.Height
                oImage.Dispose()
            End If

            PictureBox1.Width = wImage.PicWidth
            PictureBox1.Height = wImage.PicHeight
            ' Leaves a 10-pixel margin, so 300x200 gives 310x210.
            Me.MinimumSize = New Size(wImage.PicWidth + 10, wImage.PicHeight + 10)

        End If
    End Sub

End Class
