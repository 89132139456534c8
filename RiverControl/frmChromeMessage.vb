''' <summary>
''' Tells the user that chromedriver does not match the installed Chrome (major version
''' intChromeVersion). OK looks up the newest driver of that major version and hands back the
''' address of its chromedriver_win32.zip in strChromiumDownload.
''' </summary>
Public Class frmChromeMessage
    Inherits frmRcDialog

    Private Const DRIVER_URL As String = "https://chromedriver.storage.googleapis.com/"

    Public Property intChromeVersion As Integer = 0
    Public Property strChromiumDownload As String = ""

    Private lblMessage As Label

    Public Sub New()
        sbSetForm("크롬 드라이버", Nothing, 360, 110)
        lblMessage = fnAddLabel("", 12, 12, 336, 50)
        Dim btnOk As RiverButton = fnAddButton("내려받기", 172, 72, 86)
        AddHandler btnOk.Click, AddressOf btnOk_Click
        AcceptButton = btnOk
        CancelButton = fnAddButton("취소", 262, 72, 86, DialogResult.Cancel)
    End Sub

    Private Sub frmChromeMessage_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblMessage.Text = "설치된 크롬(버전 " & intChromeVersion & ")과 크롬 드라이버의 버전이 다릅니다." & vbNewLine & "맞는 드라이버를 내려받으시겠습니까?"
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        Dim strVersion As String = RcUserLib.fnHttpWebReq(DRIVER_URL & "LATEST_RELEASE_" & intChromeVersion, "", "GET", "UTF-8", "").Trim
        If strVersion.Length = 0 Then
            MsgBox("크롬 드라이버 정보를 가져올 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        strChromiumDownload = DRIVER_URL & strVersion & "/chromedriver_win32.zip"
        DialogResult = DialogResult.OK
    End Sub
End Class
