Public Class frmKakaoButtonSet
    Private strKakaoButtonName As String = ""
    Private strKakaoButtonUrl As String = ""

    Sub New(KakaoButtonName As String, KakaoButtonUrl As String)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        strKakaoButtonName = KakaoButtonName
        strKakaoButtonUrl = KakaoButtonUrl

    End Sub


    ''' <summary>
    ''' Reads the text box rather than the stored field, so it returns the edited name.
    ''' </summary>
    Function fnGetKakaoButtonName() As String
        fnGetKakaoButtonName = txtKakaoButtonName.Text
    End Function

    Function fnGetKakaoButtonUrl() As String
        fnGetKakaoButtonUrl = txtKakaoButtonUrl.Text
    End Function

    Private Sub frmKakaoButtonSet_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtKakaoButtonName.Text = strKakaoButtonName
        txtKakaoButtonUrl.Text = strKakaoButtonUrl
    End Sub

    Private Sub btnUrlView_Click(sender As Object, e As EventArgs) Handles btnUrlView.Click

        If txtKakaoButtonUrl.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("링크 URL을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtKakaoButtonUrl.Focus()
            Exit Sub
        End If

        If txtKakaoButtonUrl.Text.ToLower.StartsWith("http://") = False And txtKakaoButtonUrl.Text.ToLower.StartsWith("https://") = False Then
            txtKakaoButtonUrl.Text = "http://" + txtKakaoButtonUrl.Text
        End If
        RiverControl.RcUserLib.fnShowWebPage(txtKakaoButtonUrl.Text)

    End Sub

    ''' <summary>
    ''' Disables the panel and buttons before checking, and never re-enables them on any return
    ''' path, so the caller must do that.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        'disable form
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False
        '버튼 이름
        If txtKakaoButtonName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("버튼 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtKakaoButtonName.Focus()
            Return (False)
        End If

        '링크 URL
        If txtKakaoButtonUrl.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("링크 URL을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtKakaoButtonUrl.Focus()
            Return (False)
        End If

        Return (True)

    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Re-enables the controls here because a failed check leaves them disabled.
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Exit Sub
        End If

        If txtKakaoButtonUrl.Text.ToLower.StartsWith("http://") = False And txtKakaoButtonUrl.Text.ToLower.StartsWith("https://") = False Then
            txtKakaoButtonUrl.Text = "http://" + txtKakaoButtonUrl.Text
        End If

        pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
        ' On a form shown with ShowDialog, setting DialogResult closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
End Class
