''' <summary>
''' Full-size view of a photo, given as an image or as a file path or URL, fitted to the window,
''' which opens at the image's size up to the working area.
''' </summary>
Public Class frmPhotoView
    Inherits frmRcDialog

    Private picPhoto As PictureBox

    Public Sub New(iconProgram As Icon, imgPhoto As Image)
        sbInit(iconProgram)
        picPhoto.Image = imgPhoto
        sbFitSize(imgPhoto)
    End Sub

    Public Sub New(iconProgram As Icon, strPhotoPath As String)
        sbInit(iconProgram)
        AddHandler picPhoto.LoadCompleted, Sub(s, e)
                                               If e.Error Is Nothing Then sbFitSize(picPhoto.Image) Else picPhoto.Image = picPhoto.ErrorImage
                                           End Sub
        picPhoto.LoadAsync(strPhotoPath)
    End Sub

    Private Sub sbInit(iconProgram As Icon)
        sbSetForm("사진 보기", iconProgram, 480, 480)
        FormBorderStyle = FormBorderStyle.Sizable
        MaximizeBox = True
        picPhoto = New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.Black}
        Controls.Add(picPhoto)
        AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub sbFitSize(imgPhoto As Image)
        If imgPhoto Is Nothing Then Exit Sub
        Dim rcArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        Dim dblRate As Double = Math.Min(1, Math.Min((rcArea.Width - 40) / imgPhoto.Width, (rcArea.Height - 60) / imgPhoto.Height))
        ClientSize = New Size(Math.Max(200, CInt(imgPhoto.Width * dblRate)), Math.Max(150, CInt(imgPhoto.Height * dblRate)))
    End Sub
End Class
