''' <summary>
''' A web page in a window of the given width (identity verification, maps). blnScrollTF turns the
''' page's scroll bars on, blnResizeTF lets the window be resized. Where no browser control can
''' draw (Mono's WebBrowser shows nothing), the page is fetched and shown as text, and if that
''' fails it opens in the default browser; fnGetDocumentBody gives the text shown.
''' </summary>
Public Class frmWebView
    Inherits frmRcDialog

    Private wbView As WebBrowser
    Private txtPage As TextBox
    Private strUrl As String

    Public Sub New(strTitle As String, strPageUrl As String, intWidth As Integer, iconProgram As Icon, blnScrollTF As Boolean, blnResizeTF As Boolean)
        strUrl = strPageUrl
        sbSetForm(strTitle, iconProgram, intWidth, 640)
        If blnResizeTF Then
            FormBorderStyle = FormBorderStyle.Sizable
            MaximizeBox = True
        End If
        Try
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Throw New PlatformNotSupportedException
            wbView = New WebBrowser With {.Dock = DockStyle.Fill, .ScrollBarsEnabled = blnScrollTF, .ScriptErrorsSuppressed = True}
            Controls.Add(wbView)
        Catch ex As Exception
            wbView = Nothing
            txtPage = fnAddTextView("", 0, 0, intWidth, 640)
            txtPage.Dock = DockStyle.Fill
        End Try
    End Sub

    Private Sub frmWebView_Load(sender As Object, e As EventArgs) Handles Me.Load
        If wbView IsNot Nothing Then
            wbView.Navigate(strUrl)
            Exit Sub
        End If
        Try
            Using wc As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
                txtPage.Text = System.Text.RegularExpressions.Regex.Replace(wc.DownloadString(strUrl), "<[^>]*>", "").Trim
            End Using
        Catch ex As Exception
            RcUserLib.fnShowWebPage(strUrl)
            txtPage.Text = "웹 브라우저에서 페이지를 열었습니다. 완료한 뒤 이 창을 닫아 주세요."
        End Try
    End Sub

    Public Function fnGetDocumentBody() As String
        Try
            If wbView Is Nothing Then Return txtPage.Text
            Return wbView.Document.Body.InnerText
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
