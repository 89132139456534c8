Imports RiverControl

''' <summary>
''' One member's text message (FUNC_MEMBER.fnMemberSmsSend), sent through FUNC_SMS as the SMS
''' screen sends each checked member.
''' </summary>
Public Class frmSmsSend

    Private intMemberKey As Integer = 0
    Private strMemberName As String = ""
    Private strMemberMobile As String = ""

    Public Sub New(MemberKey As Integer, MemberName As String, MemberMobile As String)
        InitializeComponent()
        intMemberKey = MemberKey
        strMemberName = MemberName
        strMemberMobile = MemberMobile
    End Sub

    Private Sub frmSmsSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the sender combo. The number actually used is read from the selected item's
        ' SenderNumber in btnOk_Click.
        FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "")
        txtReceiver.Text = strMemberName & " " & RcUserLib.fnFormatPhoneNumber(strMemberMobile)
        ' The handler runs once so the label reads "0 Byte SMS" before anything is typed.
        Call txtContents_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub txtContents_TextChanged(sender As Object, e As EventArgs) Handles txtContents.TextChanged
        ' 80 bytes or less goes as SMS, longer as LMS (FUNC_SMS.fnSmsSend decides the same way).
        Dim intByte As Integer = System.Text.Encoding.Default.GetByteCount(txtContents.Text)
        ' Encoding.Default counts by the system code page. Where a character takes two bytes, 40
        ' such characters give 80 and stay SMS, while 41 give 82 and become LMS.
        lblByte.Text = intByte & " Byte " & IIf(intByte <= 80, "SMS", "LMS")
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Any nonzero result from the check stops the send.
        If FUNC_SMS.fnCheckSmsValidate(1, txtContents.Text, False, Now) <> 0 Then Exit Sub

        ' With no selected item or no SenderNumber code, the null-conditional chain yields
        ' Nothing, which the next check refuses.
        Dim strSender As String = RcCode.fnCtype(cboSender.SelectedItem)?.fnCode("SenderNumber")?.ToString
        If String.IsNullOrEmpty(strSender) Then
            FUNC_MSGBOX.ShowMsg("발신 번호를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The displayed sender text is saved as the default, and only once a sender number has
        ' been validated.
        My.Settings.SMS_SENDER_NUMBER = cboSender.Text
        My.Settings.Save()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' A result greater than 0 counts as sent; any other value is shown to the user as the
            ' error code.
            Dim intResult As Integer = FUNC_SMS.fnSmsSend(strMemberMobile, strSender, txtContents.Text, intMemberKey, strMemberName, Now, "")
            If intResult > 0 Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "문자 메시지 전송", intMemberKey)
                FUNC_MSGBOX.ShowMsg("메시지가 전송되었습니다.", MsgBoxStyle.Information)
                ' The dialog closes only on success, so after a failure it stays open for another
                ' try.
                Me.DialogResult = DialogResult.OK
            Else
                FUNC_MSGBOX.ShowMsg("메시지를 전송할 수 없습니다. (오류 코드 " & intResult & ")", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
