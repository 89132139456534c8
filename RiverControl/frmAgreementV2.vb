''' <summary>
''' Sign-up agreement: the terms and the collection of personal data are required before OK; the
''' advertising opt-in is optional and read back through fnGetAdMsgTF.
''' </summary>
Public Class frmAgreementV2
    Inherits frmRcDialog

    Private chkTerms, chkPrivacy, chkAdMsg As CheckBox

    Public Sub New(iconProgram As Icon)
        ' fnSetNotice returns the notice text box, which is shortened to 150 pixels so the four
        ' check boxes fit under it in the 330-pixel-high client area, with the buttons moved down
        ' to 290.
        Dim txt As TextBox = fnSetNotice("이용약관 동의", iconProgram,
                    "개인정보 수집 및 이용 안내" & vbCrLf &
                    "- 수집 항목: 이름, 휴대폰 번호, 상호, 업종, 지역, 아이디, 비밀번호" & vbCrLf &
                    "- 이용 목적: 회원 가입, 서비스 제공, 본인 확인, 고객 상담" & vbCrLf &
                    "- 보유 기간: 회원 탈퇴 시까지(관계 법령이 정한 경우 그 기간)" & vbCrLf &
                    "동의하지 않으면 회원 가입을 할 수 없습니다.",
                    "동의하고 가입", "취소")
        ClientSize = New Size(420, 330)
        txt.Height = 150
        chkTerms = fnAddCheck("[필수] 서비스 이용약관에 동의합니다.", 170)
        chkPrivacy = fnAddCheck("[필수] 개인정보 수집 및 이용에 동의합니다.", 196)
        chkAdMsg = fnAddCheck("[선택] 광고성 정보(문자, 이메일) 수신에 동의합니다.", 222)
        Dim chkAll As CheckBox = fnAddCheck("전체 동의", 256)
        ' Ticking 전체 동의 sets all three boxes and unticking clears them; the single boxes do not
        ' change chkAll back.
        AddHandler chkAll.CheckedChanged, Sub()
                                              chkTerms.Checked = chkAll.Checked
                                              chkPrivacy.Checked = chkAll.Checked
                                              chkAdMsg.Checked = chkAll.Checked
                                          End Sub
        CType(AcceptButton, Control).Top = 290
        CType(CancelButton, Control).Top = 290
        sbSetOkEnabled()
    End Sub

    ''' <summary>
    ''' Every box re-runs sbSetOkEnabled on change, so OK follows the two required boxes; the
    ''' advertising box never affects it.
    ''' </summary>
    Private Function fnAddCheck(strText As String, y As Integer) As CheckBox
        Dim chk As New CheckBox With {.Text = strText, .Location = New Point(12, y), .Size = New Size(396, 24)}
        AddHandler chk.CheckedChanged, Sub() sbSetOkEnabled()
        Controls.Add(chk)
        Return chk
    End Function

    Private Sub sbSetOkEnabled()
        ' chkTerms is created before chkPrivacy, so a non-null chkPrivacy means both required
        ' boxes exist; the constructor's last call then disables OK until both are ticked.
        If AcceptButton Is Nothing Or chkPrivacy Is Nothing Then Exit Sub
        CType(AcceptButton, Control).Enabled = chkTerms.Checked And chkPrivacy.Checked
    End Sub

    Public ReadOnly Property fnGetAdMsgTF As Boolean
        Get
            Return chkAdMsg.Checked
        End Get
    End Property
End Class
