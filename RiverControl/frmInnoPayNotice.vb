''' <summary>
''' Advertises the InnoPay card payment service with its banner; a click on the banner opens the
''' service page, OK asks the caller to open the payment settings. Shown only with a banner.
''' </summary>
Public Class frmInnoPayNotice
    Inherits frmRcDialog

    Private imgBanner As Image

    Public Sub New(banner As Image, strUrl As String, iconProgram As Icon)
        imgBanner = banner
        Dim w As Integer = If(banner Is Nothing, 400, Math.Max(400, banner.Width))
        Dim h As Integer = If(banner Is Nothing, 200, banner.Height)
        sbSetForm("카드 결제 서비스 안내", iconProgram, w, h + 44)
        Dim picBanner As New PictureBox With {.Image = banner, .Location = New Point(0, 0), .Size = New Size(w, h), .Cursor = Cursors.Hand, .SizeMode = PictureBoxSizeMode.Zoom}
        AddHandler picBanner.Click, Sub() RcUserLib.fnShowWebPage(strUrl)
        Controls.Add(picBanner)
        AcceptButton = fnAddButton("지금 설정하기", w - 232, h + 8, 124, DialogResult.OK)
        CancelButton = fnAddButton("닫기", w - 102, h + 8, 90, DialogResult.Cancel)
    End Sub

    Public ReadOnly Property fnGetShowValidTF As Boolean
        Get
            Return imgBanner IsNot Nothing
        End Get
    End Property
End Class
