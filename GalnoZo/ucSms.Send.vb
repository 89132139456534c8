' Runs the send side of the SMS control. It switches between a KakaoTalk template mode and free
' text, attaches a link button, and handles the Send click, which runs a long chain of checks
' before anything is sent. Template and button state live in shared fields (strKakaoTempCode,
' strKakaoTempMessage, strKakaoButtonName, strKakaoButtonUrl) that these handlers set, read and
' reset. The send handler checks content, account flags, the sender number, recipients who refused
' messages or ads, balance, message type, the night-time window, per-send limits and spam
' keywords, and returns early when any check refuses. Only after all of them pass does it call
' sbSendSms, either directly or after the chosen image has been uploaded over FTP.
Imports FluentFTP
Imports RiverControl

Partial Public Class ucSms
    Inherits uc00UserControl

#Region "Button Click"
    ''' <summary>
    ''' Works as a toggle keyed on strKakaoTempCode: when it is empty the user picks a template,
    ''' otherwise the template is cleared.
    ''' </summary>
    Private Sub btnKakaoTemplateSelect_Click(sender As Object, e As EventArgs) Handles btnKakaoTemplateSelect.Click
        Try
            If strKakaoTempCode.Length = 0 Then
                Dim f As New frmKakaoTemplateSelect
                ' Cancelling the dialog leaves every field and control as it was.
                If f.ShowDialog() = DialogResult.OK Then
                    btnKakaoTemplateSelect.Text = "친구톡"

                    strKakaoTempCode = f.fnGetTempCode()
                    strKakaoTempMessage = f.fnGetTempMessage()
                    strKakaoButtonName = f.fnGetButtonName()
                    strKakaoButtonUrl = f.fnGetButtonUrl()

                    lblKakaoTalk.Visible = True
                    ' The template body is shown read-only, and the advertising, link-button and
                    ' special-character controls are disabled, because the template fixes the
                    ' content.
                    txtContents.ReadOnly = True
                    txtContents.Text = strKakaoTempMessage
                    txtKaKaoButton.Text = strKakaoButtonName
                    ' `And` evaluates both sides; the button panel shows only when both the
                    ' template message and its button name are non-empty.
                    If strKakaoTempMessage.Length > 0 And strKakaoButtonName.Length > 0 Then
                        pnlKakaoButton.Visible = True
                    Else
                        pnlKakaoButton.Visible = False
                    End If

                    chkAdverTF.Checked = False
                    chkAdverTF.Enabled = False
                    btnAttachLinkButton.Enabled = False
                    btnSpCharAdd.Enabled = False
                End If
            Else
                ' The clearing path makes the contents editable again and re-enables the controls
                ' the select path disabled; chkAdverTF is re-enabled but not re-checked.
                btnKakaoTemplateSelect.Text = "알림톡"

                strKakaoTempCode = ""
                strKakaoTempMessage = ""
                strKakaoButtonName = ""
                strKakaoButtonUrl = ""
                lblKakaoTalk.Visible = False
                txtContents.ReadOnly = False
                txtKaKaoButton.Text = ""
                pnlKakaoButton.Visible = False

                chkAdverTF.Enabled = True
                btnAttachLinkButton.Enabled = True
                btnSpCharAdd.Enabled = True
            End If
            ' Runs after both paths because txtContents may have changed, so the displayed length
            ' stays current.
            sbContentsLengthCal()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same toggle pattern, keyed on strKakaoButtonName: when it is empty a button is set,
    ''' otherwise the existing button is removed.
    ''' </summary>
    Private Sub btnAttachLinkButton_Click(sender As Object, e As EventArgs) Handles btnAttachLinkButton.Click
        Try
            If strKakaoButtonName.Length = 0 Then
                ' The dialog receives the current name and URL, which are empty in this branch.
                Dim f As New frmKakaoButtonSet(strKakaoButtonName, strKakaoButtonUrl)
                If f.ShowDialog() = DialogResult.OK Then
                    ' Confirming the dialog with an empty name is treated the same as removing the
                    ' button.
                    If f.fnGetKakaoButtonName.Length > 0 Then
                        pnlKakaoButton.Visible = True
                        strKakaoButtonName = f.fnGetKakaoButtonName()
                        strKakaoButtonUrl = f.fnGetKakaoButtonUrl()
                        txtKaKaoButton.Text = strKakaoButtonName
                        btnAttachLinkButton.Text = "해제"
                    Else
                        pnlKakaoButton.Visible = False
                        strKakaoButtonName = ""
                        strKakaoButtonUrl = ""
                        btnAttachLinkButton.Text = "버튼"
                    End If
                End If
            Else
                pnlKakaoButton.Visible = False
                strKakaoButtonName = ""
                strKakaoButtonUrl = ""
                btnAttachLinkButton.Text = "버튼"
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub txtKaKaoButton_Click(sender As Object, e As EventArgs) Handles txtKaKaoButton.Click
        ' Clicking the read-only button box opens the stored button URL for preview.
        RcUserLib.fnShowWebPage(strKakaoButtonUrl)
    End Sub

#End Region

#Region "Label Click"
    Private Sub lblAdverFooter_Click(sender As Object, e As EventArgs) Handles lblAdverFooter.Click
        ShowMsg("메시지 수신자가 위 번호로 전화를 걸면 등록정보의 광고 메시지 항목이 거부로 변경됩니다.", MsgBoxStyle.Information)
    End Sub

#End Region

    Private Sub btnSmsSend_Click(sender As Object, e As EventArgs) Handles btnSmsSend.Click
        ' Empty content and the two account-level spam flags are checked before any dialog or
        ' lookup; the first case that matches shows its message and stops the send.
        If txtContents.Text.Length = 0 Then
            ShowMsg("전송할 메시지 내용을 먼저 작성하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        ElseIf VARS_LOGIN_SPAMWARN_TF Then
            ShowMsg("스팸 신고된 계정으로 메시지 발송 제한 조치되었습니다. 관리자 아이디로 로그인하여 발송 제한을 해제하시기 바랍니다.", MsgBoxStyle.Exclamation)
            Return
        ElseIf VARS_LOGIN_SPAMBLOCK_TF Then
            ShowMsg("스팸 신고된 계정으로 메시지 발송 제한 조치되었습니다.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            ' The sender-number check runs only when rsMessageDiv is checked; the unchecked state
            ' takes the KakaoTalk path further down.
            If rsMessageDiv.Checked Then
                '2. 발신번호 등록 여부 확인
                Dim cdSender = RcCode.fnCtype(cboSender.SelectedItem)

                '2021.05.03 발신번호변작방지 부가서비스 확인 추가 - 팝빌 가이드
                If cdSender.fnCode("FakePreventTF") Then
                    ' A sender flagged with FakePreventTF is warned about first, because that flag
                    ' makes the whole batch fail.
                    ShowMsg(String.Format("선택한 발신번호 [{0}]는 발신번호변작방지 부가서비스에 가입된 번호입니다. 이 경우 일괄 발송 실패 처리가 되니 해당 부가서비스를 해지하신 후 이용하시기 바랍니다.", cdSender.fnCode("SenderNumber")), MsgBoxStyle.Exclamation)
                    Dim result0 As DialogResult = ShowMsg("만약 부가서비스를 이미 해지하였다면 [예]를 선택하여 메시지를 전송할 수 있습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If result0 = Windows.Forms.DialogResult.Yes Then
                        ' On Yes the flag is cleared through fnSenderFakePreventUpdate and the
                        ' sender combo data is reloaded, so later lookups see the change; any
                        ' other answer aborts.
                        FUNC_SMS.fnSenderFakePreventUpdate(cdSender.fnCode("SenderNumber"), False)
                        VARS_COMBO.fnInitDataSetSender()
                    Else
                        Return
                    End If
                End If
                cdSender = Nothing
            End If

            '3. 수신거부한 회원 알림창
            Dim intSmsRejectCount As Integer = 0
            ' Counts checked recipients whose SmsTF row value is false; for example, 50 checked
            ' with 3 refusals shows 3 in the prompt.
            For Each lvi As ListViewItem In lvSmsMember.CheckedItems
                Dim rc = RcCode.fnCtype(lvi.Tag)
                If Not CBool(rc.fnCodeRow("SmsTF")) Then
                    intSmsRejectCount += 1
                End If
            Next
            If intSmsRejectCount > 0 Then
                Dim result1 As DialogResult = ShowMsg("메시지를 수신 거부한 회원이 " & intSmsRejectCount & "명 포함되어 있습니다. 거부한 회원을 명단에서 제외하고 전송하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                ' Yes unchecks the refused recipients; any other answer keeps the list unchanged
                ' and continues.
                If result1 = Windows.Forms.DialogResult.Yes Then
                    Try
                        ' BeginUpdate suspends redrawing while items are unchecked, and EndUpdate
                        ' in Finally resumes it even if the loop throws.
                        lvSmsMember.BeginUpdate()
                        For Each lvi As ListViewItem In lvSmsMember.CheckedItems
                            Dim rc = RcCode.fnCtype(lvi.Tag)
                            If Not CBool(rc.fnCodeRow("SmsTF")) Then
                                lvi.Checked = False
                            End If
                        Next
                    Catch ex As Exception
                    Finally
                        lvSmsMember.EndUpdate()
                    End Try
                ElseIf result1 = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            End If

            ' The advertising refusal check uses AdverTF and runs only when sending as an ad,
            ' after any SMS refusals have already been unchecked.
            If chkAdverTF.Checked Then
                Dim intAdverRejectCount As Integer = 0
                For Each lvi As ListViewItem In lvSmsMember.CheckedItems
                    Dim rc = RcCode.fnCtype(lvi.Tag)
                    If Not CBool(rc.fnCodeRow("AdverTF")) Then
                        intAdverRejectCount += 1
                    End If
                Next
                If intAdverRejectCount > 0 Then
                    Dim result1 As DialogResult = ShowMsg("광고를 수신 거부한 회원이 " & intAdverRejectCount & "명 포함되어 있습니다. 거부한 회원을 명단에서 제외하고 전송하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If result1 = Windows.Forms.DialogResult.Yes Then
                        Try
                            lvSmsMember.BeginUpdate()
                            For Each lvi As ListViewItem In lvSmsMember.CheckedItems
                                Dim rc = RcCode.fnCtype(lvi.Tag)
                                If Not CBool(rc.fnCodeRow("AdverTF")) Then
                                    lvi.Checked = False
                                End If
                            Next
                        Catch ex As Exception
                        Finally
                            lvSmsMember.EndUpdate()
                        End Try
                    ElseIf result1 = Windows.Forms.DialogResult.Cancel Then
                        Return
                    End If
                End If
            End If
        Catch ex As Exception
            ' An error anywhere in these checks is reported and stops the send.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Return
        End Try

        '메시지 유형/발송건수 계산
        Try
            ' The price is recalculated first so clNoMoney reflects the current selection and
            ' contents.
            sbMessagePrice()
            '낱개의 문자열 길이 계산
            sbContentsLengthCal()
            ' A visible clNoMoney means the balance cannot cover every recipient; Yes opens
            ' recharge and stops, any other answer continues sending.
            If clNoMoney.Visible = True Then
                Dim result0 As DialogResult = ShowMsg("현재 충전 잔액 " + RcUserLib.fnFormatComma(intSmsMoney) + "원으로 선택한 회원에게 메시지를 모두 전송할 수 없습니다." + vbCrLf +
                                                      "지금 전송을 취소하고 충전하시겠습니까?",
                                                      MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If result0 = Windows.Forms.DialogResult.Yes Then
                    btnSmsRecharge.PerformClick()
                    Exit Sub
                ElseIf result0 = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try

        Try
            If rsMessageDiv.Checked Then
                ' For a text message to more than one recipient without the ad flag, a notice
                ' dialog is shown; if it is not confirmed with OK, the user is offered the ad
                ' format, and declining stops the send.
                If (lvSmsMember.CheckedItems.Count > 1 And chkAdverTF.Checked = False) Then
                    If New RiverControl.frmSmsNotice(My.Resources.galnozo_icon).ShowDialog() <> DialogResult.OK Then
                        Dim result1 As DialogResult = ShowMsg("광고 메시지를 체크하면 간편하게, 정보통신망법을 준수하여 메시지를 보낼 수 있습니다." + vbCrLf +
                                                              "광고 메시지로 전송하시겠습니까? (별도 비용이 발생하지 않으나, 34바이트가 추가되어 LMS로 전송될 수 있습니다.)",
                                                               MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                        If result1 = Windows.Forms.DialogResult.Yes Then
                            ' Switching to the ad format adds bytes, so the message may go as LMS,
                            ' as the prompt warns.
                            chkAdverTF.Checked = True

                        Else
                            Exit Sub
                        End If
                    End If
                End If
            ElseIf rsMessageDiv.Checked = False Then
                '4. 카카오톡 고급 옵션
                If VARS_KAKAO_SENDER_KEY.Length = 0 Then
                    ' The KakaoTalk path cannot send without a registered sender key.
                    ShowMsg("카카오톡 메시지를 보내기 위해서는 카카오톡 발신 아이디를 먼저 등록하셔야 합니다." + vbCrLf +
                            "(메뉴 - 회원정보 - [카카오톡 관리]에서 등록할 수 있습니다.)",
                            MsgBoxStyle.Exclamation)

                    Return
                End If

                ' Without a template, the user must accept that delivery to non-users or
                ' non-friends cannot be known in advance.
                If strKakaoTempCode.Length = 0 Then
                    Dim result3 As DialogResult = ShowMsg("카카오톡 메시지 전송은 카카오를 사용하지 않거나, 수신자가 카카오 친구로 추가하지 않은 경우 전송되지 않습니다." + vbCrLf +
                                                          "카카오톡 사용 여부 및 친구 추가 여부는 미리 알 수 없습니다.",
                                                          MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If result3 <> Windows.Forms.DialogResult.Yes Then
                        Return
                    End If
                End If
            End If

            ' Checks the current hour for an immediate send and the reserved hour for a scheduled
            ' one; for example, 20:59 gives hour 20 and passes, while 21:00 (hour 21) and 07:59
            ' (hour 7) are both refused.
            If chkReserveTF.Checked = False Then
                If Now.Hour >= 21 Or Now.Hour < 8 Then
                    ShowMsg("광고 메시지 전송은 야간 발송(21:00~익일 08:00)을 할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Return
                End If
            Else
                If dtpReserveTime.Value.Hour >= 21 Or dtpReserveTime.Value.Hour < 8 Then
                    ShowMsg("광고 메시지 전송은 야간 발송(21:00~익일 08:00)을 할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Return
                End If
            End If
        Catch ex As Exception
        End Try

        '무료 회원
        If VARS_LOGIN_WHITE_TF = False Then
            ' For accounts where VARS_LOGIN_WHITE_TF is false, the cap is the smaller of the
            ' member count and 1000; for example, 400 members gives 400 and 5000 members gives
            ' 1000.
            Dim intLimitClient As Integer = Math.Min(FUNC_MEMBER.fnGetMemberCount(), 1000)
            '최대 발송건수 확인
            If lvSmsMember.CheckedItems.Count > intLimitClient Then
                ShowMsg("한번에 최대 " + RcUserLib.fnFormatComma(intLimitClient) + "건의 메시지를 전송할 수 있습니다.", MsgBoxStyle.Exclamation)
                Return
            End If

            '휴대폰 인증 확인
            If lvSmsMember.CheckedItems.Count >= 300 Then
                ' 300 or more recipients require mobile authentication; on success blnSpamDelayTF
                ' is set and the send is logged as bulk, with the sender number and recipient
                ' count.
                Dim f As New RiverControl.frmMobileAuth("엔트로FIT", VARS_LOGIN_USER_MOBILE, My.Resources.galnozo_icon)
                If f.ShowDialog = DialogResult.OK Then
                    blnSpamDelayTF = True
                    FUNC_SMS.fnSpamSupposedMsgAdd("대량발송", txtContents.Text, RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString(), lvSmsMember.CheckedItems.Count)
                Else
                    ShowMsg("300건 이상 대량 메시지 전송시 휴대폰 인증을 하셔야 합니다.", MsgBoxStyle.Exclamation)
                    Return
                End If
            End If
        Else
            '프로 버전 이상 사용자
            If lvSmsMember.CheckedItems.Count >= 1000 Then
                ' These accounts skip authentication and are only logged as bulk from 1000
                ' recipients up.
                FUNC_SMS.fnSpamSupposedMsgAdd("대량발송", txtContents.Text, RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString(), lvSmsMember.CheckedItems.Count)
            End If
        End If

        ' A single recipient skips this final confirmation.
        If lvSmsMember.CheckedItems.Count > 1 Then
            Dim result3 As DialogResult = ShowMsg(lvSmsMember.CheckedItems.Count & "명의 회원에게 메시지를 전송합니다." + vbCrLf + vbCrLf +
                                              "전송하시겠습니까?",
                                              MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If result3 <> Windows.Forms.DialogResult.Yes Then
                Return
            End If
        End If

        ' fnCheckSmsSpamKeyword returns a category word or an empty string; two categories are
        ' handled here, and any other result sends without further steps.
        Dim strWord As String = FUNC_SMS.fnCheckSmsSpamKeyword(txtContents.Text)

        If strWord.Length > 0 Then
            If strWord = "보이스피싱" Then
                Dim result4 As DialogResult = ShowMsg("[페이, 결제, 승인] 등의 문구가 포함된 경우 보이스피싱 의심 메시지로 관리자가 확인을 합니다. 해당 메시지가 아니라면 정상 전송됩니다. 계속 전송하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If result4 <> DialogResult.Yes Then
                    Exit Sub
                End If
                ' The phishing flag is set and the message is recorded only after the user
                ' confirms, so declining leaves no record.
                blnFishingTF = True
                FUNC_SMS.fnUpdateFishingMsg(txtContents.Text)
                FUNC_SMS.fnSpamSupposedMsgAdd("보이스피싱의심", txtContents.Text, RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString(), lvSmsMember.CheckedItems.Count)
            ElseIf strWord = "주식투자" Then
                FUNC_SMS.fnSpamSupposedMsgAdd("주식투자", txtContents.Text, RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString(), lvSmsMember.CheckedItems.Count)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' An empty strMmsFileName means there is no image to upload, so the message is sent
        ' directly.
        If strMmsFileName.Length = 0 Then
            'SMS
            sbSendSms()
        Else
            'LMS, MMS
            Try
                Me.Cursor = Cursors.WaitCursor
                pbUpload.Visible = True
                pbUpload.Invalidate()
                ' Using disposes the FTP client after the upload, whatever its outcome.
                Using ftp As New FtpClient(FtpHostname, FtpPort, FtpUsername, FtpPassword)

                    ' The progress callback clamps values to 0..100 for the progress bar and
                    ' invalidates it so each step repaints.
                    Dim progress = New Action(Of FtpProgress)(Sub(p)
                                                                  If p.Progress = 100 Then
                                                                      pbUpload.Value = 100
                                                                      pbUpload.Invalidate()
                                                                  Else
                                                                      pbUpload.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                                                      pbUpload.Invalidate()
                                                                  End If
                                                              End Sub)

                    ftp.Connect()
                    ' The remote name is built from the work directory, the mms folder, the user
                    ' key and strMmsUUID with a .jpg extension; True lets FluentFTP create missing
                    ' remote folders.
                    Select Case ftp.UploadFile(strMmsFileName, FtpWorkDir + "mms/" + "mms_" & VARS_LOGIN_USER_KEY & "_" + strMmsUUID + ".jpg", 4, True, FtpVerify.None, progress)
                        ' The message is sent only after a Success status; any other status ends
                        ' without sending and without a message.
                        Case FtpStatus.Success
                            sbSendSms()
                        Case FtpStatus.Failed
                            ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                            Exit Sub
                    End Select
                End Using
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Finally
                ' Finally hides the progress bar and restores the cursor whether the upload
                ' succeeded, failed or threw.
                pbUpload.Visible = False
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
End Class
