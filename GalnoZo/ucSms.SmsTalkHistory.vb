' Sends a text or KakaoTalk message to each checked member of lvSmsMember and runs the SMS and
' talk history lists on this partial of the user control. sbSendSms validates the send time and
' text, builds a message for each member by filling column placeholders, calls FUNC_SMS for each
' member, tallies results by return code and shows a cost summary. The history handlers read the
' RcCode stored in each list item's Tag by key, such as Idx, MemberKey, Result and Phone. Detail
' and member-edit actions use only the first selected row. Cancel and resend loop over every
' selected row, and each list is reloaded through update_list after changes.
Imports RiverControl
Partial Public Class ucSms
    Inherits uc00UserControl

    ' SMS 전송 실행
    Private Sub sbSendSms()
        ' Each counter below tallies one kind of FUNC_SMS return code. They are all reported
        ' together in frmSmsSendResult after the loop.
        Dim intSuccess As Integer = 0
        Dim intFail As Integer = 0               ' 전송실패
        Dim intLengthOver As Integer = 0         ' 길이오류
        Dim intNoReceiver As Integer = 0         ' 수신번호오류
        Dim intNoAgree As Integer = 0            ' 수신거부
        Dim intImageError As Integer = 0         ' 이미지오류
        Dim intErrorSms As Integer = 0           ' 문자오류

        ' Only the label shown in the result dialog comes from this. The billing kind is chosen
        ' separately below.
        Dim strTransType As String = IIf(rsMessageDiv.Checked, "문자", "카카오톡")

        Dim dteSend As DateTime = Now

        Dim intValidate As Integer = 0
        Dim intResult As Integer = 0

        Try

            ' The reservation time is built from the date picker's day and the time picker's hour
            ' and minute, with seconds zeroed. It is replaced by Now when reservation is off.
            dteSend = New DateTime(dtpReserveDate.Value.Year, dtpReserveDate.Value.Month, dtpReserveDate.Value.Day,
                                            dtpReserveTime.Value.Hour, dtpReserveTime.Value.Minute, 0)
            If chkReserveTF.Checked = False Then dteSend = Now
            ' The two delays add up. With both flags set, a send at 14:00 becomes 14:35.
            If blnFishingTF Then dteSend = dteSend.AddMinutes(30)
            If blnSpamDelayTF Then dteSend = dteSend.AddMinutes(5)

            ' A result of 0 means the send may go ahead. Any other value skips sending and is
            ' written to the work log as the code after the Try block.
            intValidate = FUNC_SMS.fnCheckSmsValidate(lvSmsMember.CheckedItems.Count, txtContents.Text, chkReserveTF.Checked, dteSend)

            If intValidate = 0 Then

                ' The sender, ad flag and duplicate-check choices are saved only for a send that
                ' passed validation. The next session starts with the last used values.
                My.Settings.SMS_SENDER_NUMBER = cboSender.Text
                My.Settings.SMS_SEND_ADVER_TF = chkAdverTF.Checked
                My.Settings.SMS_SEND_DUPLICHECK_TF = chkDupliCheckTF.Checked
                My.Settings.Save()

                ' For a send that is not reserved, the time is reset to Now here. The fishing and
                ' spam delays added above are therefore kept only for reserved sends.
                If chkReserveTF.Checked = False Then dteSend = Now

                Dim intMemberKey As Integer = 0
                Dim strMemberName As String = ""
                Dim strPhone As String = ""
                ' The sender number is the SenderNumber code of the selected combo item. When it
                ' is empty, no message is sent, but the zero-count result dialog still opens.
                Dim strSender As String = RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString
                Dim strEditKEY As String = ""
                Dim strMessage As String = ""
                Dim strMmsSendFile As String = ""
                Dim arrDupliCheck As New ArrayList

                If strSender.Length > 0 Then

                    For Each lvLeft1 As ListViewItem In lvSmsMember.CheckedItems

                        ' Each checked row's Tag holds the member's data row. The key, name and
                        ' mobile number are read from it rather than from the visible columns.
                        intMemberKey = RcCode.fnCtype(lvLeft1.Tag).fnCodeRow("MemberKey")
                        strMemberName = RcCode.fnCtype(lvLeft1.Tag).fnCodeRow("MemberName").ToString
                        strPhone = RcCode.fnCtype(lvLeft1.Tag).fnCodeRow("Mobile").ToString

                        ' With duplicate checking on, a phone number already handled in this run
                        ' is skipped. Such rows count as neither success nor failure.
                        If chkDupliCheckTF.Checked = False OrElse arrDupliCheck.Contains(strPhone) = False Then

                            ' For an ad text message, the "(광고)" prefix and the free opt-out line
                            ' with the formatted 080 number are added. The prefix is not added
                            ' twice when the text already starts with it. KakaoTalk messages and
                            ' non-ad texts use the text exactly as typed.
                            If rsMessageDiv.Checked Then
                                If chkAdverTF.Checked Then
                                    ' Only text longer than four characters is checked for the
                                    ' prefix. A text of exactly "(광고)" takes the else branch below
                                    ' and gets a second prefix.
                                    If txtContents.Text.Length > 4 Then
                                        If txtContents.Text.Substring(0, 4) = "(광고)" Then
                                            strMessage = String.Format("{0}{1}무료수신거부{1}{2}", txtContents.Text, vbCrLf, RcUserLib.fnFormatPhoneNumber(VARS_ARS_080_NUMBER))
                                        Else
                                            strMessage = String.Format("(광고){0}{1}무료수신거부{1}{2}", txtContents.Text, vbCrLf, RcUserLib.fnFormatPhoneNumber(VARS_ARS_080_NUMBER))
                                        End If
                                    Else
                                        strMessage = String.Format("(광고){0}{1}무료수신거부{1}{2}", txtContents.Text, vbCrLf, RcUserLib.fnFormatPhoneNumber(VARS_ARS_080_NUMBER))
                                    End If
                                Else
                                    strMessage = txtContents.Text
                                End If
                            Else
                                strMessage = txtContents.Text
                            End If

                            ' Turning "#{" into "{" lets both placeholder spellings match the
                            ' column keys below.
                            strMessage = strMessage.Replace("#{", "{")

                            ' Each column header, with its spaces removed and wrapped in braces,
                            ' is replaced by this row's cell in that column. For example, a header
                            ' "Member Name" turns "{MemberName}" into that member's name.
                            For Each intColumn As ColumnHeader In lvSmsMember.Columns
                                strEditKEY = "{" & intColumn.Text.Replace(" ", "") & "}"
                                strMessage = strMessage.Replace(strEditKEY, lvLeft1.SubItems(intColumn.Index).Text)
                            Next

                            ' The attachment name is built from the login user key and strMmsUUID.
                            ' It stays empty when no image was picked, and fnSmsSend then gets an
                            ' empty file name.
                            If strMmsFileName.Length > 0 Then
                                strMmsSendFile = "mms_" & VARS_LOGIN_USER_KEY & "_" & strMmsUUID & ".jpg"
                            End If

                            If rsMessageDiv.Checked Then
                                intResult = FUNC_SMS.fnSmsSend(strPhone, strSender, strMessage, intMemberKey, strMemberName, dteSend, strMmsSendFile)
                            Else
                                ' KakaoTalk sends carry the template code and button fields held
                                ' on the control, plus the ad flag.
                                intResult = FUNC_SMS.fnTalkSend(strPhone, strSender, strMessage, intMemberKey, strMemberName, dteSend, strKakaoButtonName, strKakaoButtonUrl, strKakaoTempCode, chkAdverTF.Checked)
                            End If

                            ' The number is recorded whatever the result. A failed number is
                            ' therefore not retried for a later row in the same run.
                            arrDupliCheck.Add(strPhone)

                            ' A positive result counts as a success. The negative codes are sorted
                            ' into the report counters: -2 and -4 both go to the message-error
                            ' count, and 0 or an unlisted code counts nowhere.
                            If intResult > 0 Then
                                intSuccess = intSuccess + 1
                            Else
                                Select Case intResult
                                    Case -1
                                        intFail = intFail + 1
                                    Case -2
                                        intErrorSms = intErrorSms + 1
                                    Case -3
                                        intLengthOver = intLengthOver + 1
                                    Case -4
                                        intErrorSms = intErrorSms + 1
                                    Case -5
                                        intNoReceiver = intNoReceiver + 1
                                    Case -6
                                        intNoAgree = intNoAgree + 1
                                    Case -7
                                        intImageError = intImageError + 1
                                End Select
                            End If

                            If chkDelayTF.Checked Then
                                ' With delay on, each time the success count reaches a multiple of
                                ' intDelayCount, later sends move intDelayMinute further out. For
                                ' example, with 100 and 10, rows after the 100th success go out 10
                                ' minutes later and rows after the 200th go out 20 minutes later.
                                If intResult > 0 And intSuccess > 0 And (intSuccess Mod intDelayCount) = 0 Then
                                    dteSend = dteSend.AddMinutes(intDelayMinute)
                                End If
                            End If

                        End If
                    Next

                End If

            End If

        Catch ex As Exception
            ' An exception ends the loop but not the method. The counts gathered so far are still
            ' reported below.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        ' If an exception came before validation ran, intValidate is still 0, so the result dialog
        ' opens with whatever was counted.
        If intValidate = 0 Then

            ' The ad-message update runs only when the ad flag was on and at least one message
            ' succeeded.
            If chkAdverTF.Checked And intSuccess > 0 Then
                FUNC_SMS.fnUpdateAdverMsg()
            End If

            Dim intCash As Integer = 0

            ' The kind is worked out as sbContentsPriceCal prices it; strTransType only says 문자 or 카카오톡.
            Select Case If(rsMessageDiv.Checked, If(strMmsFileName.Length > 0, "MMS", If(intSmsByteCount > 80, "LMS", "SMS")), If(strKakaoTempCode.Length > 0, "TALK", "TALKF"))
                ' The cost is the success count times that kind's unit price. For example, 3
                ' successes at an LMS price of 30 give 90. Failures are not charged.
                Case "SMS"
                    intCash = (intSuccess * intPriceSms)
                Case "LMS"
                    intCash = (intSuccess * intPriceLms)
                Case "MMS"
                    intCash = (intSuccess * intPriceMms)
                Case "TALK"
                    intCash = (intSuccess * intPriceTalk)
                Case "TALKF"
                    intCash = (intSuccess * intPriceTalkF)
            End Select

            Dim frmResult As New frmSmsSendResult(strTransType, intSuccess, intCash,
                                                    intLengthOver, intFail, intNoReceiver, intNoAgree, intImageError, intErrorSms)
            frmResult.ShowDialog()

        Else
            ' No dialog appears here. Only the work log records the rejected send and its
            ' validation code.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 불가(코드:" & intValidate & ")", 0)
        End If

    End Sub

    ' 전송내역 새로고침
    Private Sub btnSmsRefresh_Click(sender As Object, e As EventArgs) Handles btnSmsRefresh.Click
        ' The keyword is cleared first, so the reload shows the whole period rather than the last
        ' search.
        txtSmsKeyword.Text = ""
        update_list()
    End Sub

    ' 전송내역 상세보기
    Private Sub btnSmsDetail_Click(sender As Object, e As EventArgs) Handles btnSmsDetail.Click
        sbSmsDetail()
    End Sub
    Private Sub lvSms_DoubleClick(sender As Object, e As EventArgs) Handles lvSmsSmsList.DoubleClick
        sbSmsDetail()
    End Sub
    ''' <summary>
    ''' The detail form gets the row's Idx and the query's start month as a yyyyMM string. Both are
    ''' needed to find the record.
    ''' </summary>
    Private Sub sbSmsDetail()
        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("SMS 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Dim intIdx As Integer = RcCode.fnCtype(lvSmsSmsList.SelectedItems(0).Tag).fnCode("Idx")
            Try
                Dim frm As New frmSmsDetail(intIdx, CDate(dtpSendDate.fnGetStartDate).ToString("yyyyMM"))
                frm.ShowDialog()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    ' 원생정보 수정
    Private Sub btnMemberModify_Click(sender As Object, e As EventArgs) Handles btnMemberModify.Click
        ' Only the first selected row is used. A MemberKey of 0 marks a history row with no linked
        ' member to edit.
        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("번호를 수정할 SMS 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Dim intMember As Integer = RcCode.fnCtype(lvSmsSmsList.SelectedItems(0).Tag).fnCode("MemberKey")
            Dim intResult As Integer = RcCode.fnCtype(lvSmsSmsList.SelectedItems(0).Tag).fnCode("Result")
            If intMember = 0 Then
                FUNC_MSGBOX.ShowMsg("번호를 수정할 수 없는 전송 내역입니다.", MsgBoxStyle.Exclamation)
            Else
                ' Results 6 and 1000 come from failed sends, so the user is asked to confirm
                ' before editing. Other results open the edit form directly.
                If (intResult = 6 Or intResult = 1000) Then
                    If FUNC_MSGBOX.ShowMsg("전송 실패된 SMS 내역의 번호를 수정하는 기능입니다. 원생 정보를 변경하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Try
                    Dim frm As New frmMemberModify(intMember)
                    frm.ShowDialog()
                Catch ex As Exception
                    FUNC_COMMON.fnErrorReport(Me.Text, ex)
                End Try
            End If
        End If
    End Sub

    ' 예약 SMS 전송 취소
    Private Sub btnSmsCancel_Click(sender As Object, e As EventArgs) Handles btnSmsCancel.Click

        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소할 SMS 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else

            If FUNC_MSGBOX.ShowMsg("SMS 전송 취소는 아직 발송되지 않은 예약 SMS만 취소할 수 있으며, " &
                                    "시스템 상황에따라 취소가 불가능할 수 있습니다.",
                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                Exit Sub
            End If

            Try

                Dim intLoopCount As Integer = 0

                ' Each selected row is cancelled on its own. Rows whose cancel fails are skipped,
                ' and only the successful cancels are counted.
                For Each lvItem As ListViewItem In lvSmsSmsList.SelectedItems
                    If fnSmsCancel(RcCode.fnCtype(lvItem.Tag).fnCode("Idx")) = True Then
                        intLoopCount += 1
                    End If
                Next

                ' The list is reloaded only when at least one cancel succeeded. Otherwise a
                ' warning says nothing could be cancelled.
                If intLoopCount > 0 Then
                    FUNC_MSGBOX.ShowMsg(intLoopCount & "건의 예약 SMS가 취소되었습니다.", MsgBoxStyle.Information)
                    update_list()
                Else
                    FUNC_MSGBOX.ShowMsg("취소할 수 있는 SMS가 없습니다.", MsgBoxStyle.Exclamation)
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    ' 예약 SMS 전송 취소
    Private Function fnSmsCancel(intSmsIdx As Integer) As Boolean

        ' The result is True only when CS_SMS_UPDATE_CANCEL returns exactly 1. Any other scalar,
        ' or an exception, leaves it False, so the caller counts that row as not cancelled.
        Dim blnResult As Boolean = False

        Try

            ' The wait cursor is set for each call and restored in Finally. It flickers between
            ' rows during a multi-row cancel.
            Cursor = Cursors.WaitCursor

            Dim ArrParam() As SqlClient.SqlParameter = {
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@SmsIdx", intSmsIdx)
            }

            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_SMS_UPDATE_CANCEL", ArrParam)

            If intResult = 1 Then blnResult = True

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        Return blnResult

    End Function

    ' 첨부한 이미지 확인
    Private Sub btnMmsImageView_Click(sender As Object, e As EventArgs) Handles btnMmsImageView.Click

        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("첨부 이미지를 확인할 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else

            Try

                ' The file1 code may be a full web address or a bare file name. Only a non-empty
                ' name without an "http" start gets the media folder prefix.
                Dim strImageUrl As String = RcCode.fnCtype(lvSmsSmsList.SelectedItems(0).Tag).fnCode("file1")
                If strImageUrl.Length > 0 AndAlso strImageUrl.StartsWith("http") = False Then
                    strImageUrl = String.Format("http://media.example/Service/Photos/mms/{0}", strImageUrl)
                End If

                If strImageUrl.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("첨부된 이미지가 없습니다.", MsgBoxStyle.Exclamation)
                Else
                    ' The photo viewer opens without blocking, so several images can stay open
                    ' next to the history list.
                    Dim frm As New frmPhotoView(My.Resources.galnozo_icon, strImageUrl)
                    frm.Show()
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    ' 문자 내역에서 전화걸기
    Private Sub btnSmsCall_Click(sender As Object, e As EventArgs) Handles btnSmsCall.Click

        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("문자 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
        Else
            ' The Phone code of the first selected row is handed to sbKtCall.
            Dim strPhoneNumber As String = RcCode.fnCtype(lvSmsSmsList.SelectedItems(0).Tag).fnCode("Phone")
            sbKtCall(strPhoneNumber)
        End If

    End Sub

    ' 문자 내역에서 문자 전송
    Private Sub btnSmsSms_Click(sender As Object, e As EventArgs) Handles btnSmsSms.Click

        If lvSmsSmsList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("문자 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
        Else
            ' The whole history list is passed with the flag set, and fnMemberSmsSend picks the
            ' recipients from it.
            FUNC_MEMBER.fnMemberSmsSend(ParentForm, lvSmsSmsList, True)
        End If

    End Sub

    ' 엑셀 출력
    Private Sub btnSmsExcel_Click(sender As Object, e As EventArgs) Handles btnSmsExcel.Click
        ' The export uses the code page saved in the settings, so the same list can come out
        ' encoded differently on other machines.
        RcExcel.fnExcelOutput(lvSmsSmsList, "SMS전송현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    ' 문자 조회기간 변경시 리스트 업데이트
    Private Sub dtpSendDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpSendDate.DateValueChanged
        update_list()
    End Sub

    ' 문자 키워드 조회(엔터) 리스트 업데이트
    Private Sub txtSmsKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSmsKeyword.KeyEnter
        update_list()
    End Sub

    ' 문자 조회 클릭시 리스트 업데이트
    Private Sub btnSmsSearch_Click(sender As Object, e As EventArgs) Handles btnSmsSearch.Click
        update_list()
    End Sub

    '*********************************************************************
    ' 알림톡 전송 리스트 갱신
    '*********************************************************************
    Private Sub btnTalkRefresh_Click(sender As Object, e As EventArgs) Handles btnTalkRefresh.Click
        update_list()
    End Sub

    ' 알림톡 조회시 회원정보
    Private Sub btnTalkMemberPopup_Click(sender As Object, e As EventArgs) Handles btnTalkMemberPopup.Click

        ' The popup uses the control's intMemberKey field, not the selected talk row.
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)

    End Sub

    ' 날짜 변경
    Private Sub dtpTalkDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpTalkDate.DateValueChanged
        update_list()
    End Sub
    ''' <summary>
    ''' Enter in the keyword box, like the search button and date change, reloads through the same
    ''' update_list as the SMS list.
    ''' </summary>
    Private Sub txtTalkKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtTalkKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnTalkSearch_Click(sender As Object, e As EventArgs) Handles btnTalkSearch.Click
        update_list()
    End Sub

    ' 전송내역 상세보기
    Private Sub btnTalkDetail_Click(sender As Object, e As EventArgs) Handles btnTalkDetail.Click
        sbTalkDetail()
    End Sub
    Private Sub lvTalk_DoubleClick(sender As Object, e As EventArgs) Handles lvSmsTalkList.DoubleClick
        sbTalkDetail()
    End Sub
    ''' <summary>
    ''' This mirrors sbSmsDetail, but takes its month from the talk date picker.
    ''' </summary>
    Private Sub sbTalkDetail()
        If lvSmsTalkList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("알림톡 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Dim intIdx As Integer = RcCode.fnCtype(lvSmsTalkList.SelectedItems(0).Tag).fnCode("Idx")
            Try
                Dim frm As New frmTalkDetail(intIdx, CDate(dtpTalkDate.fnGetStartDate).ToString("yyyyMM"))
                frm.ShowDialog()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub btnTalkCancel_Click(sender As Object, e As EventArgs) Handles btnTalkCancel.Click

        ' The flow matches btnSmsCancel, but each row goes through fnTalkCancel.
        If lvSmsTalkList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소할 알림톡 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            If FUNC_MSGBOX.ShowMsg("알림톡 전송 취소는 아직 발송되지 않은 예약 건만 취소할 수 있으며, 시스템 상황에 따라 취소가 불가능할 수 있습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                Exit Sub
            End If

            Try

                Dim intLoopCount As Integer = 0

                For Each lvItem As ListViewItem In lvSmsTalkList.SelectedItems
                    If fnTalkCancel(RcCode.fnCtype(lvItem.Tag).fnCode("Idx")) = True Then
                        intLoopCount += 1
                    End If
                Next

                If intLoopCount > 0 Then
                    FUNC_MSGBOX.ShowMsg(intLoopCount & "건의 예약 건이 취소되었습니다.", MsgBoxStyle.Information)
                    update_list()
                Else
                    FUNC_MSGBOX.ShowMsg("취소할 수 있는 알림톡이 없습니다.", MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    ' 예약 알림톡 전송 취소
    Private Function fnTalkCancel(intSmsIdx As Integer) As Boolean

        ' As in fnSmsCancel, only a scalar of exactly 1 from CS_TALK_UPDATE_CANCEL counts as
        ' cancelled.
        Dim blnResult As Boolean = False

        Try

            Cursor = Cursors.WaitCursor

            Dim ArrParam() As SqlClient.SqlParameter = {
            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
            New SqlClient.SqlParameter("@TalkIdx", intSmsIdx)
        }

            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_TALK_UPDATE_CANCEL", ArrParam)

            If intResult = 1 Then blnResult = True

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        Return blnResult

    End Function

    ' 문자전송
    Private Sub btnTalkSendSms_Click(sender As Object, e As EventArgs) Handles btnTalkSendSms.Click

        ' Each selected talk row is resent at once as a plain text with no image, using its stored
        ' phone, sender, message and member data.
        If lvSmsTalkList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("문자로 재전송할 알림톡 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            If FUNC_MSGBOX.ShowMsg("알림톡을 문자로 재전송시에 80바이트가 초과하면 LMS 장문메시지로 전송됩니다. 그래도 계속하시겠습니까?",
                                   MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then Exit Sub

            Try

                Cursor = Cursors.WaitCursor

                Dim intLoopCount As Integer = 0

                ' A talk row is marked as resent only when fnSmsSend returns a positive result.
                ' Failed rows are left unmarked and uncounted, with no message about them.
                For Each lvItem As ListViewItem In lvSmsTalkList.SelectedItems
                    Dim objCode As RcCode = RcCode.fnCtype(lvItem.Tag)
                    If FUNC_SMS.fnSmsSend(objCode.fnCode("Phone"), objCode.fnCode("Sender"), objCode.fnCode("Message"),
                                      objCode.fnCode("MemberKey"), objCode.fnCode("MemberName"), Now, "") > 0 Then
                        sbUpdateTalkSendRepeat(objCode.fnCode("Idx"))
                        intLoopCount += 1
                    End If
                    ' The item's RcCode reference is dropped before the next loop pass.
                    objCode = Nothing
                Next

                ' When no row was resent, no message is shown and the list is not reloaded.
                If intLoopCount > 0 Then
                    FUNC_MSGBOX.ShowMsg(intLoopCount & "건의 알림톡이 문자메시지로 재전송되었습니다.", MsgBoxStyle.Information)
                    update_list()
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Finally
                Cursor = Cursors.Default
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Records a talk row as resent by text. The call passes the program code, the user key, the
    ''' row index and the talk query's start month. The procedure's return value is ignored, and
    ''' errors are reported rather than thrown, so the caller still counts the row.
    ''' </summary>
    Private Sub sbUpdateTalkSendRepeat(idx As Integer)
        Try

            Cursor = Cursors.WaitCursor

            Dim ArrParam() As SqlClient.SqlParameter = {
                New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@TalkIdx", idx),
                New SqlClient.SqlParameter("@SendDate", CDate(dtpTalkDate.fnGetStartDate).ToString("yyyyMM"))
            }

            DBCONN.fnGetExecProcScalar(2, "CO_SMS..SP_TALK_UPD_SMS_REPEAT", ArrParam)

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This resets the cursor that btnTalkSendSms set. The wait cursor is gone after the
            ' first resent row.
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub btnMemberModifyTalk_Click(sender As Object, e As EventArgs) Handles btnMemberModifyTalk.Click
        If lvSmsTalkList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("번호를 수정할 SMS 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Dim intMember As Integer = RcCode.fnCtype(lvSmsTalkList.SelectedItems(0).Tag).fnCode("MemberKey")
            ' Here Result is compared as text, so "6", "06" and "1000" all trigger the
            ' confirmation, unlike the numeric check on the SMS list.
            Dim strResult As String = RcCode.fnCtype(lvSmsTalkList.SelectedItems(0).Tag).fnCode("Result")
            If intMember = 0 Then
                FUNC_MSGBOX.ShowMsg("번호를 수정할 수 없는 전송 내역입니다.", MsgBoxStyle.Exclamation)
            Else
                If (strResult = "6" Or strResult = "06" Or strResult = "1000") Then
                    If FUNC_MSGBOX.ShowMsg("전송 실패된 SMS 내역의 번호를 수정하는 기능입니다. 회원 정보를 변경하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Editing goes through FUNC_MEMBER.fnMemberModify with the parent form, rather
                ' than opening frmMemberModify directly as the SMS list does.
                FUNC_MEMBER.fnMemberModify(Me.ParentForm, intMember)

            End If
        End If
    End Sub

End Class
