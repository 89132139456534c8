' Builds and fills the SMS user control: it loads defaults, prices and sender state, then fills
' one list per tab on a background worker. Load sets up combos, prices and sender state, then sets
' FORM_LOAD_COMPLETE_TF and asks for the first list. Every refresh goes through update_list, which
' starts BackgroundWorker1 or queues a reload through bReloadPending. DoWork chooses a loader by
' the selected tab's name. Each loader reports progress per row, and RunWorkerCompleted hides the
' progress panel and runs any queued reload.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GalnoZo.FUNC_COMBO
Imports GalnoZo.FUNC_COMMON
Imports GalnoZo.VARS
Imports RiverControl

Partial Public Class ucSms
    Inherits uc00UserControl

    ''' <summary>
    ''' Set when a refresh is requested while the worker is busy. RunWorkerCompleted clears it and
    ''' starts one new load, so several requests during a load give a single reload.
    ''' </summary>
    Private bReloadPending As Boolean = False

    Private Sub ucSms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both pickers start on the current date; the SMS list later reads the year, month and day
        ' of dtpSendDate's start date as its filters.
        Me.dtpTalkDate.fnSetStartDate() = Now()
        Me.dtpSendDate.fnSetStartDate() = Now()

        ' The footer shows the 080 number formatted through RcUserLib, on a second line under the
        ' opt-out text.
        Me.lblAdverFooter.Text = "무료수신거부" & vbCrLf & RcUserLib.fnFormatPhoneNumber(VARS_ARS_080_NUMBER)

        Call sbInitCombo()

        ' The extra-info checkboxes keep their designer captions unless a non-empty name is
        ' configured.
        If VAR_ETC1_NAME.Length > 0 Then
            Me.chEtcInfo1.Text = VAR_ETC1_NAME
        End If

        If VAR_ETC2_NAME.Length > 0 Then
            Me.chEtcInfo2.Text = VAR_ETC2_NAME
        End If

        ' Prices and balance load before sender status so they are in place before any list is
        ' requested.
        Call sbMessagePrice()
        Call sbInitSmsStatus()

        'SMS
        Me.btnSmsSend.Enabled = VARS_SMS_TF
        ' All SMS-sending buttons follow the one permission flag.
        Me.btnSmsSms.Enabled = VARS_SMS_TF
        Me.btnTalkSendSms.Enabled = VARS_SMS_TF
        Me.btnCallSms.Enabled = VARS_SMS_TF
        Me.btnDenySms.Enabled = VARS_SMS_TF

        'Excel
        Me.btnSmsExcel.Enabled = VARS_EXCEL_TF
        ' All Excel export buttons follow the one permission flag.
        Me.btnTalkExcel.Enabled = VARS_EXCEL_TF
        Me.btnCallExcel.Enabled = VARS_EXCEL_TF
        Me.btnCallStatusExcel.Enabled = VARS_EXCEL_TF
        Me.btnFaxExcel.Enabled = VARS_EXCEL_TF
        Me.btnDenyExcel.Enabled = VARS_EXCEL_TF

        '테스트 모드일 경우
        If VARS_LOGIN_TEST_MODE_TF Then
            ' This block runs after the permission flags, so test mode disables btnTalkSendSms
            ' even when SMS is allowed.
            Me.btnSmsRecharge.Enabled = False
            Me.btnNameAuth.Enabled = False
            Me.btnSenderList.Enabled = False
            Me.btnSenderList.Enabled = False
            Me.btnTalkSendSms.Enabled = False
        End If

        ' 폼로드 완료
        FORM_LOAD_COMPLETE_TF = True

        ' update_list exits while FORM_LOAD_COMPLETE_TF is False, so this is the first call that
        ' actually loads a list; tab changes fired earlier during setup are ignored.
        Call update_list()

    End Sub

    ''' <summary>
    ''' Decides whether the message editor can be used. The checks run in order: no registered
    ''' sender, then no identity check, and the first failure writes its notice into txtContents,
    ''' disables editing and attachments, and exits.
    ''' </summary>
    Private Sub sbInitSmsStatus()
        Me.cboSender.Items.Clear()
        ' cboSender is cleared just before, so the emptiness check below sees only what this call
        ' adds; cboSendSender gets a placeholder caption and index 0 selects the first entry.
        Call fnSetAutoComboSmsSender(cboSender, "")
        Call fnSetAutoComboSmsSender(cboSendSender, "발신번호")
        cboSendSender.SelectedIndex = 0

        If Me.cboSender.Items.Count = 0 Then
            Me.txtContents.Text = "등록된 발신번호가 없습니다. 발신번호를 먼저 등록하여 주세요. 상단 [발신번호 등록] 버튼을 클릭하면 등록할 수 있습니다."
            Me.txtContents.Enabled = False
            Me.btnSpCharAdd.Enabled = False
            Me.btnAttachImage.Enabled = False
            Me.btnSmsSend.Enabled = False

            Exit Sub
        End If

        If VARS_LOGIN_NAME_AUTH_TF = False Then
            Me.txtContents.Text = "정보통신망법에 따라서 문자 메시지를 보내기 위해서는 반드시 본인 확인을 거쳐야 합니다. 상단 [본인 인증] 버튼을 클릭하면 본인 인증이 가능합니다."
            Me.txtContents.Enabled = False
            Me.btnSpCharAdd.Enabled = False
            Me.btnAttachImage.Enabled = False
            Me.btnSmsSend.Enabled = False

            Exit Sub
        Else
            Me.txtContents.Text = ""
            Me.txtContents.Enabled = True
            Me.btnSpCharAdd.Enabled = True
            Me.btnAttachImage.Enabled = True
            Me.btnSmsSend.Enabled = True

            ' A sender number saved in settings is restored only when both checks pass and the
            ' setting is non-empty.
            If My.Settings.SMS_SENDER_NUMBER.Length > 0 Then
                Me.cboSender.Text = My.Settings.SMS_SENDER_NUMBER
            End If
        End If
    End Sub

    '\\ SMS 단가 정보
    Private Sub sbMessagePrice()
        ' Any database or conversion error is reported and the price and balance fields keep their
        ' earlier values.
        Try
            Dim sParam(0) As SqlClient.SqlParameter
            sParam(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_USEINFO_SELECT", sParam)

            If dt.Rows.Count > 0 Then

                ' Each row overwrites the same fields, so with several rows the last row's values
                ' remain; with no rows nothing changes.
                For Each dr As DataRow In dt.Rows
                    intSmsMoney = dr.Item("SmsMoney")                       ' SMS잔액
                    VARS_LOGIN_SPAMWARN_TF = dr.Item("SpamWarnTF")          ' 스팸경고 기능
                    VARS_LOGIN_SPAMBLOCK_TF = dr.Item("SpamBlockTF")        ' 스팸자동차단 기능

                    intPriceTalk = dr.Item("talk")                          ' 카카오 알림톡 사용료
                    intPriceTalkF = dr.Item("talkF")                        ' 카카오 알림톡 실패시 사용료
                    intPriceSms = dr.Item("sms")                            ' SMS 사용료
                    intPriceLms = dr.Item("lms")                            ' LMS(장문 메시지) 사용료
                    intPriceMms = dr.Item("mms")                            ' MMS(그림 메시지) 사용료
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ' 초기화 콤보박스
    Private Sub sbInitCombo()

        '// 회원검색
        Call fnSetAutoComboMemberStatus(Me.cboMemberStatus, "회원 등록 상태", 0)
        ' Each helper fills a filter combo with a placeholder caption; UpdateList_Member later
        ' reads these combos as search parameters.
        Call fnSetAutoComboGroup(Me.cboMemberGroup, "그룹 선택")
        Call fnSetAutoComboLoginUserName(Me.cboUserName, "코치 선택")
        Call fnSetAutoComboLoginUserName(Me.cboRcvUserName, "수신자 선택")
        Call fnSetAutoComboAgeRange(Me.cboAgeRange, "연령대 선택")
        Call fnSetAutoComboGender(Me.cboGender, "성별 선택")

        '// 발송 설정 
        Me.chkAdverTF.Checked = My.Settings.SMS_SEND_ADVER_TF
        ' Send options start from the values saved in application settings.
        Me.chkDupliCheckTF.Checked = My.Settings.SMS_SEND_DUPLICHECK_TF


        '// 통화 구분
        With cboRecordRcvDiv
            ' The combo shows captions but is keyed by code: "0" for the placeholder, "I" and "O"
            ' for the two directions.
            .Items.Add(New RcCode("구분", "0"))
            .Items.Add(New RcCode("수신", "I"))
            .Items.Add(New RcCode("발신", "O"))
            ' The key is set to "0", the placeholder entry's code.
            .fnSetKey("") = "0"
        End With

        '// 예약일과 시간
        Me.dtpReserveDate.Value = Now.AddDays(1)
        ' A reservation defaults to the same clock time one day ahead.
        Me.dtpReserveTime.Value = Now

    End Sub

    '/// InBound CID 화면 새로고침
    Public Sub fnCallRefreshCID()
        ' Only the call-list tab is reloaded; on any other tab a CID refresh does nothing.
        Select Case TabControl1.SelectedTab.Name
            Case Me.tabCallList.Name
                update_list()
            Case Else

        End Select
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Switching tabs reloads, because DoWork picks its loader from whichever tab is selected
        ' when the worker starts.
        update_list()
    End Sub


    '// 자료를 가져옴
    Private Sub update_list()
        ' Guards against loads fired by control events while Load is still setting up.
        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        ' A request made while a load is running asks for cancellation, and the list is loaded
        ' again once the running load finishes.
        If BackgroundWorker1.IsBusy Then
            bReloadPending = True
            BackgroundWorker1.CancelAsync()
        Else
            ' The progress display is reset before each run so a new load does not start from the
            ' last percentage.
            Me.ProgressBar1.Value = 0
            Me.txtRate.Text = "0%"
            Me.pnlProgress.Visible = True
            Me.pnlProgress.BringToFront()
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The tab is read when the worker runs, not when the load was requested; a tab with no
        ' case here loads nothing and the worker finishes at once.
        Select Case Me.TabControl1.SelectedTab.Name
            Case Me.tabSmsSend.Name
                Call UpdateList_Member()
            Case Me.tabSmsList.Name
                Call UpdateList_SMS()
            Case Me.tabTalk.Name
                Call UpdateList_TALK()
            Case Me.tabCallList.Name
                Call UpdateList_Call()
            Case Me.tabRecordList.Name
                Call UpdateList_Record()
            Case Me.tabCallStatus.Name
                Call UpdateList_CallStatus()
            Case Me.tabFaxList.Name
                Call UpdateList_Fax()
            Case Me.tab080Deny.Name
                Call UpdateList_Deny()
            Case Else
        End Select
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' e.ProgressPercentage comes from the loaders' ReportProgress calls, always in the 0 to
        ' 100 range.
        Me.ProgressBar1.Value = e.ProgressPercentage
        Me.txtRate.Text = Me.ProgressBar1.Value & " %"
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The panel is hidden whether the load finished, failed or was cancelled.
        Me.pnlProgress.Visible = False

        ' The flag is cleared before the new request so the reload's own completion does not loop
        ' back here.
        If bReloadPending Then
            bReloadPending = False
            update_list()
        End If
    End Sub


    '// 회원 관리 목록
    Private Sub UpdateList_Member()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Nine parameters come from the login globals, the filter combos and the keyword box;
            ' an empty keyword is sent as an empty string.
            Dim sParam(8) As SqlClient.SqlParameter
            sParam(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            sParam(1) = New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY)
            sParam(2) = New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF)
            sParam(3) = New SqlClient.SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(Me.cboMemberStatus))
            sParam(4) = New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(Me.cboMemberGroup))
            sParam(5) = New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(Me.cboUserName))
            sParam(6) = New SqlClient.SqlParameter("@AgeRange", RcCode.fnGetComboValue(Me.cboAgeRange))
            sParam(7) = New SqlClient.SqlParameter("@Gender", RcCode.fnGetComboValue(Me.cboGender))
            sParam(8) = New SqlClient.SqlParameter("@SearchKeyword", Me.txtSearchKeyword.Text)

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_DETAIL", sParam)

            ' BeginUpdate holds redraws while rows are added; EndUpdate in Finally releases it
            ' even after an error.
            Me.lvSmsMember.BeginUpdate()
            Me.lvSmsMember.Items.Clear()

            Dim intRows As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intRows = intRows + 1
                    ' The percentage is floored: with 3 rows the reports are 33, 66 and 100, so
                    ' only the last row reports 100.
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor((intRows / dt.Rows.Count) * 100)))

                    ' The image index depends on Gender: 1 gives 10, 0 gives 9 and any other value
                    ' gives 0.
                    With lvSmsMember.Items.Add("", IIf(dr.Item("Gender") = 1, 10, IIf(dr.Item("Gender") = 0, 9, 0)))
                        ' Without this, the per-subitem fore and back colors set below would be
                        ' ignored.
                        .UseItemStyleForSubItems = False
                        ' The whole row is kept in Tag, so later handlers can read any column of
                        ' the selected member.
                        .Tag = New RcCode("", dr)

                        .Text = dr.Item("MemberNo").ToString
                        .SubItems.Add(dr.Item("MemberName").ToString)
                        .SubItems.Add(dr.Item("NickName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr.Item("Mobile").ToString))

                        ' The SMS and advertising consent columns show a green "수신" or an
                        ' orange-red "거부" from their boolean fields.
                        If CBool(dr.Item("SmsTF")) Then
                            .SubItems.Add("수신").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("거부").ForeColor = Color.OrangeRed
                        End If

                        If CBool(dr.Item("AdverTF")) Then
                            .SubItems.Add("수신").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("거부").ForeColor = Color.OrangeRed
                        End If

                        ' A GroupBackColor of 0 means no color; any other value is taken as an
                        ' ARGB integer for that cell's background.
                        If CInt(dr.Item("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr.Item("GroupName").ToString).BackColor = Color.FromArgb(dr.Item("GroupBackColor"))
                        Else
                            .SubItems.Add(dr.Item("GroupName").ToString)
                        End If

                        .SubItems.Add(RcUserLib.fnFormatComma(dr.Item("MemberPoint")))

                        .SubItems.Add(dr.Item("EtcInfo1").ToString)
                        .SubItems.Add(dr.Item("EtcInfo2").ToString)
                        .SubItems.Add(dr.Item("LastSmsMessage").ToString)
                    End With
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.lvSmsMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ' SMS 전송결과
    Private Sub UpdateList_SMS()
        Try
            ' bReserve is reset for each row below, so it never carries a row's state into the
            ' next row.
            Dim bReserve As Boolean = False

            Me.Cursor = Cursors.WaitCursor

            Dim sParam(7) As SqlClient.SqlParameter
            sParam(0) = New SqlClient.SqlParameter("@ProgramCode", "GalnoZo")
            sParam(1) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            sParam(2) = New SqlClient.SqlParameter("@MemberKey", 0)
            ' With rsShowDivTF checked the query filters to the day of the chosen date; otherwise
            ' 0 is sent for the day.
            sParam(3) = New SqlClient.SqlParameter("@SendDay", IIf(rsShowDivTF.Checked = True, CDate(dtpSendDate.fnGetStartDate()).Day, 0))
            ' Hyphens are stripped from the selected sender's number, so a formatted number is
            ' sent as digits only.
            sParam(4) = New SqlClient.SqlParameter("@Sender", cboSendSender.fnGetSelectedRcCode().fnCode("SenderNumber").ToString.Replace("-", ""))
            ' Only year and month go here as six digits, e.g. a March date gives a value ending in
            ' "03"; the day filter travels separately in @SendDay.
            sParam(5) = New SqlClient.SqlParameter("@SendDate", CDate(Me.dtpSendDate.fnGetStartDate()).ToString("yyyyMM"))
            sParam(6) = New SqlClient.SqlParameter("@Keyword", Me.txtSmsKeyword.Text)
            sParam(7) = New SqlClient.SqlParameter("@SendingViewTF", Me.chkSendingViewTF.Checked)
            dt = DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL", sParam)

            Me.lvSmsSmsList.BeginUpdate()
            Me.lvSmsSmsList.Items.Clear()

            Dim intReserveCount As Integer = 0
            Dim intSuccessCount As Integer = 0
            Dim intFailCount As Integer = 0
            Dim intSendingCount As Integer = 0
            Dim intSendingTotalCount As Integer = 0

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    intSendingTotalCount = intSendingTotalCount + 1
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor((intSendingTotalCount / dt.Rows.Count) * 100)))

                    With lvSmsSmsList.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)

                        ' A send time still in the future marks the row as a reservation, shown as
                        ' "예약" instead of a time.
                        If CDate(dr.Item("SendDate")) > Now() Then
                            bReserve = True
                            .Text = "예약"
                        Else
                            bReserve = False
                            ' Day view shows only the time, since every row is from one day; month
                            ' view adds the day of month.
                            If rsShowDivTF.Checked Then
                                .Text = RcUserLib.fnFormatTime(CDate(dr.Item("SendDate")))
                            Else
                                .Text = RcUserLib.fnFormatDateTime(CDate(dr.Item("SendDate")), "dd일 HH:mm")
                            End If
                        End If

                        .SubItems.Add(dr.Item("MemberName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr.Item("Phone").ToString))

                        ' SendDiv "S" shows as SMS; any other value is LMS when file1 is empty and
                        ' MMS when a file is attached.
                        If dr.Item("SendDiv").ToString = "S" Then
                            .SubItems.Add("SMS")
                        Else
                            If dr.Item("file1").ToString.Length = 0 Then
                                .SubItems.Add("LMS")
                            Else
                                .SubItems.Add("MMS")
                            End If
                        End If

                        If bReserve Then
                            ' Reserved rows count only as reservations and never in the sending,
                            ' success or failure totals.
                            intReserveCount += 1

                            ' Each comparison parses as (year = current year) = False, so the test
                            ' is true when the year or month differs from now. Such rows show only
                            ' the date; a reservation later this month also shows the time.
                            If CDate(dr.Item("SendDate")).Year = Now().Year = False Or CDate(dr.Item("SendDate")).Month = Now().Month = False Then
                                .SubItems.Add(CDate(dr.Item("SendDate")).ToString("yyyy-MM-dd")).ForeColor = Color.DodgerBlue
                            Else
                                .SubItems.Add(CDate(dr.Item("SendDate")).ToString("MM-dd HH:mm")).ForeColor = Color.DodgerBlue
                            End If

                        Else
                            ' Result "-1" counts as sending, "6", "06" or "1000" as success, and
                            ' any other value, empty included, as failure.
                            Select Case dr.Item("Result").ToString
                                Case "-1"
                                    intSendingCount += 1
                                    .SubItems.Add("전송중").ForeColor = Color.DodgerBlue
                                Case "6", "06", "1000"
                                    intSuccessCount += 1
                                    .SubItems.Add("성공").ForeColor = Color.MediumSeaGreen
                                Case Else
                                    intFailCount += 1
                                    .SubItems.Add("실패").ForeColor = Color.OrangeRed
                            End Select
                        End If

                        .SubItems.Add(dr.Item("Message").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr.Item("Sender").ToString))
                    End With
                Next
            End If

            ' The search total is the row count, equal to reserved plus sending plus success plus
            ' failure, since each row lands in exactly one bucket.
            statusSms.fnSetText1("검색 " & RcUserLib.fnFormatComma(dt.Rows.Count) & "건")
            statusSms.fnSetText2("예약 " & RcUserLib.fnFormatComma(intReserveCount) & "건")
            statusSms.fnSetText3("전송 " & RcUserLib.fnFormatComma(intSendingCount) & "건")
            statusSms.fnSetText4("성공 " & RcUserLib.fnFormatComma(intSuccessCount) & "건")
            statusSms.fnSetText5("실패 " & RcUserLib.fnFormatComma(intFailCount) & "건")
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Released in Finally so the list redraws even when the query or a row conversion
            ' throws.
            Me.lvSmsSmsList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
