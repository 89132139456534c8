' Verifies a member's mobile phone by texting a random 4-character code and checking what the
' operator types back. The constructor keeps the member key, and Load fills the sender-number
' combo, reads the member's name and mobile through a stored procedure, and sets the send method.
' The send click checks its prerequisites, stores a new code in strAuthNum, sends it by SMS or
' talk message, and only on success enables the code box and confirm button. Confirming therefore
' needs a successful send first, and a match closes the dialog with OK.
Imports RiverControl
Imports RiverControl.RcCode

Public Class frmMemberAuth

    Private intMemberKey As Integer = 0
    Private strMemberName As String = ""
    Private strMemberMobile As String = ""
    ''' <summary>
    ''' Holds the most recently generated code; each send attempt replaces it, so only the latest
    ''' code is accepted.
    ''' </summary>
    Private strAuthNum As String = ""

    Public Sub New(ByVal InMemberKey As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        intMemberKey = InMemberKey
    End Sub

    Private Sub frmMemberAuth_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '발신번호 콤보 세팅
        FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "")
        ' The send click re-checks this, so the message still appears if the button is enabled
        ' again.
        If cboSender.Items.Count = 0 Then btnSendAuth.Enabled = False

        update_member()

        ' Checked means SMS: with a sender key the talk path is the default, and without one SMS
        ' is forced and the box is locked.
        If VARS_KAKAO_SENDER_KEY.Length > 0 Then
            chkAuthMethod.Checked = False
        Else
            chkAuthMethod.Checked = True
            chkAuthMethod.Enabled = False
        End If
    End Sub

    Private Sub update_member()
        Try
            Cursor = Cursors.WaitCursor
            Dim sqlParameter(1) As SqlClient.SqlParameter
            sqlParameter(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            sqlParameter(1) = New SqlClient.SqlParameter("@MemberKey", intMemberKey)
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL", sqlParameter)

            ' If several rows return, the last row's name and mobile win; with none,
            ' strMemberMobile stays empty and sending is refused.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    strMemberName = row("MemberName").ToString
                    strMemberMobile = row("Mobile").ToString

                    If row("MemberName").ToString.Length > 0 Then
                        txtMemberName.Text = row("MemberName").ToString
                        txtMemberName.ForeColor = Color.Black
                    ElseIf row("MemberName").ToString.Length = 0 Then
                        txtMemberName.Text = "(모름)"
                        txtMemberName.ForeColor = Color.LightGray
                    End If
                    ' The raw mobile is kept for sending and the prefix check; only the textbox
                    ' shows the formatted number.
                    txtMemberMobile.Text = RcUserLib.fnFormatPhoneNumber(row("Mobile").ToString)
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSendAuth_Click(sender As Object, e As EventArgs) Handles btnSendAuth.Click
        '관리자 인증 미통과시
        If VARS_LOGIN_NAME_AUTH_TF = False Then
            FUNC_MSGBOX.ShowMsg("관리자 본인 인증을 하지 않아서 메시지를 전송할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only a zero balance blocks sending here; any other value passes.
        If fnGetSmsMoney() = 0 Then
            FUNC_MSGBOX.ShowMsg("충전 잔액이 부족하여 메시지를 전송할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If cboSender.Items.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("메시지를 발송할 발신번호를 먼저 등록하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If strMemberMobile.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("등록된 휴대폰 번호가 없어 인증번호를 전송할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Only the first three characters are tested, so a number starting "010" passes and
            ' one starting "021" is rejected.
            Select Case strMemberMobile.Substring(0, 3)
                Case "010", "011", "016", "017", "018", "019"
                Case Else
                    FUNC_MSGBOX.ShowMsg("입력한 번호는 휴대전화 번호가 아닙니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
            End Select
        End If

        Try
            Cursor = Cursors.WaitCursor
            ' The new code is stored before sending, so a failed send still discards the previous
            ' code.
            strAuthNum = RcUserLib.fnGetRandomString(4, True)
            Dim strMsg As String = ""
            ' The selected combo item's SenderNumber code becomes the caller number for either
            ' method.
            Dim strSenderNumber As String = fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString
            Dim sendtf As Boolean = False

            If chkAuthMethod.Checked = True Then
                If VARS_LOGIN_COMPANY_TITLE.Length > 0 Then
                    strMsg = String.Format("[{0}] {1} 고객님의 인증번호 [{2}]를 정확히 입력하여 주세요.", VARS_LOGIN_COMPANY_TITLE, strMemberName, strAuthNum)
                Else
                    strMsg = String.Format("{0} 고객님의 인증번호 [{1}]를 정확히 입력하여 주세요.", strMemberName, strAuthNum)
                End If

                ' A return value above zero counts as a successful send.
                If fnSmsSend(strMemberMobile, strSenderNumber, strMsg, intMemberKey, strMemberName, Now, "") > 0 Then sendtf = True
            Else
                strMsg = String.Format("{0} 고객님께서 요청하신 인증번호는 [{1}]입니다.{2}{2}인증번호를 정확히 입력하여 주세요.{2}감사합니다.", strMemberName, strAuthNum, vbNewLine)

                If fnTalkSend(strMemberMobile, strSenderNumber, strMsg, intMemberKey, strMemberName, Now, "", "", "C009A", False) > 0 Then sendtf = True
            End If


            ' On failure nothing is shown here and the confirm controls keep their previous state.
            If sendtf = True Then
                FUNC_MSGBOX.ShowMsg("인증번호가 전송되었습니다. 수신된 메시지상의 인증번호를 입력하여 주세요.", MsgBoxStyle.Information)
                txtAuthNum.Enabled = True
                txtAuthNum.Focus()
                btnAuthConfirm.Enabled = True
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnAuthConfirm_Click(sender As Object, e As EventArgs) Handles btnAuthConfirm.Click
        If txtAuthNum.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("인증번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' This is an exact string comparison, so extra spaces or different letter case fail.
        If txtAuthNum.Text <> strAuthNum Then
            FUNC_MSGBOX.ShowMsg("인증번호 확인 후 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtAuthNum.Text = strAuthNum Then
            FUNC_MSGBOX.ShowMsg("휴대전화 인증이 완료되었습니다.", MsgBoxStyle.Information)
            ' Setting DialogResult closes a modally shown form and reports success to the caller.
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
