' Shows reservations on two tabs. One lists a chosen day's time slots with their booking counts
' and, for the selected slot, the members booked into it. The other searches member reservations
' by status, group, coach, date range and keyword. Full reloads go through update_list, which runs
' the current tab's loader on BackgroundWorker1 and queues at most one follow-up load while one is
' running. Selection handlers store slot, member and reservation keys in fields that the add,
' modify, remove, popup and call actions read, and switching tabs clears them. Phone calls are not
' placed here but are handed to the host through MemberPhoneCall.
Imports RiverControl

Public Class ucReserveList
    ''' <summary>
    ''' Raised by sbKtCall with the number reduced to remove dots, underscores, hyphens and spaces,
    ''' together with the currently selected member key, so the host can place the call.
    ''' </summary>
    Public Event MemberPhoneCall(intMemberKey As Integer, strPhoneNumber As String)

    ''' <summary>
    ''' Selection state shared by the action handlers, where 0 means nothing selected. ReserveAddAll
    ''' refuses to run while intReserveTimeKey is 0, and sbReserveRemove refuses while intReserveKey
    ''' is 0.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Dim intReserveTimeKey As Integer = 0
    Dim intReserveKey As Integer = 0

    ''' <summary>
    ''' Stays False until the load handler has filled the combos and dates, so update_list ignores
    ''' any refresh requested before then.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Set when a refresh arrives while BackgroundWorker1 is busy. Several such requests collapse
    ''' into this one flag, so only a single extra load runs after the current one.
    ''' </summary>
    Dim RELOAD_PENDING_TF As Boolean = False


    ''' <summary>
    ''' The setup order matters: combos and date ranges must exist before the first query reads
    ''' them, so FORM_LOAD_COMPLETE_TF is raised only at the end, just before the first load.
    ''' </summary>
    Private Sub ucReserveList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' ⑴ 회원상태를 설정합니다.
        FUNC_COMBO.fnSetAutoComboMemberStatus(cboMemberStatus, "회원 등록 상태", 1)

        ' ⑵ 회원그룹을 설정합니다.
        FUNC_COMBO.fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")

        ' ⑶ 예약 담당자를 설정합니다.
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboUserName, "코치 선택")

        ' ⑷ 날짜를 설정합니다.
        dtpReserveDate.fnSetStartDate = Now()
        ' The search range defaults to a week ahead: loading on day D covers D through D+7.
        dtpReserveDate.fnSetEndDate = Now().AddDays(7)

        ' 환경변수 설정에 따라서 버튼들을 제어합니다.
        btnListSms.Enabled = VARS.VARS_SMS_TF
        btnTodayExcel.Enabled = VARS.VARS_EXCEL_TF
        btnListExcel.Enabled = VARS.VARS_EXCEL_TF
        btnTodayPrint.Enabled = VARS.VARS_PRINT_TF
        btnListPrint.Enabled = VARS.VARS_PRINT_TF

        ' ⑸ 최종 화면 업데이트로 form load 를 끝냅니다.
        FORM_LOAD_COMPLETE_TF = True

        ' Loads whichever tab is selected at startup.
        update_list()
    End Sub

    ''' <summary>
    ''' The single entry point for reloading the visible tab. Handlers for tab switches, date
    ''' changes, refresh and search buttons, and successful modify or remove actions all end here.
    ''' </summary>
    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = False Then
            Exit Sub
        End If

        ' When a load is already running, this asks it to cancel and marks a reload, which
        ' RunWorkerCompleted starts once that load ends. DoWork never reads CancellationPending, so
        ' the running load still completes.
        If BackgroundWorker1.IsBusy Then
            RELOAD_PENDING_TF = True
            BackgroundWorker1.CancelAsync()
        Else
            ' Resets the progress display for the new run. Only the today loader reports progress,
            ' so on the list tab the bar stays at 0% until the panel is hidden.
            ProgressBar1.Value = 0
            txtRate.Text = "0%"

            pnlProgress.Visible = True
            pnlProgress.BringToFront()

            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub


    ''' <summary>
    ''' Picks the loader by the name of the selected tab. A tab matching neither name loads nothing,
    ''' and the completed handler still hides the panel.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            Select Case TabControl1.SelectedTab.Name
                Case tabTodayStatus.Name : UpdateList_TodayReserve()
                Case tabReserveList.Name : UpdateList_ReserveList()
            End Select

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the percentage into the text box, for example 66 becomes "66 %".
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage

        txtRate.Text = CType(ProgressBar1.Value, String) + " %"
    End Sub

    ''' <summary>
    ''' Hides the progress panel, then starts the queued reload if one was requested during this
    ''' run.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pnlProgress.Visible = False

        If RELOAD_PENDING_TF Then
            RELOAD_PENDING_TF = False
            update_list()
        End If
    End Sub

    ''' <summary>
    ''' A new tab shows different rows, so the keys from the old tab's selection are cleared before
    ''' reloading.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        intMemberKey = 0
        intReserveTimeKey = 0
        intReserveKey = 0

        update_list()
    End Sub


    '#########################################################################################################
    ' 오늘 예약 내역을 불러옵니다.
    Private Sub UpdateList_TodayReserve()
        ' Loads the chosen day's time slots for the logged-in user into lvReserveToday.
        Try : Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT_RESERVE",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@ReserveDate", dtpTodayDate.fnGetStartDate))

            lvReserveToday.BeginUpdate()
            lvReserveToday.Items.Clear()

            ' The slot list is being rebuilt, so the member list for the previously selected slot
            ' is emptied as well.
            lvReserveTodayMember.Items.Clear()

            Dim intPrgValue As Integer = 0

            '모든 검색 결과를 출력한다.
            If dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In dt.Rows
                    intPrgValue = intPrgValue + 1
                    ' Progress is the share of rows done, floored. With 3 rows the reports are 33,
                    ' 66 and 100.
                    BackgroundWorker1.ReportProgress(Math.Floor(intPrgValue / (dt.Rows.Count) * 100))

                    With lvReserveToday.Items.Add("", 0)
                        ' Without this, the per-cell colours set below would be overridden by the
                        ' item's own style.
                        .UseItemStyleForSubItems = False

                        ' Keeps the whole source row on the item. The selection and call handlers
                        ' later read keys such as ReserveTimeKey and Mobile back from it.
                        .Tag = New RcCode("", DtRow)

                        .Text = RcUserLib.fnFormatDateTime(DtRow("StartDate"), "HH:mm") + "~" + RcUserLib.fnFormatDateTime(DtRow("EndDate"), "HH:mm")
                        .SubItems.Add(DtRow("ReserveRoomName").ToString)
                        .SubItems.Add(DtRow("CoachUserName").ToString)
                        .SubItems.Add(DtRow("ReserveCount").ToString + "명")
                        .SubItems.Add(DtRow("MemberLimit").ToString + "명")

                        ' A slot is shown as full once bookings reach the limit. For example, 5
                        ' booked out of 5 gives the OrangeRed cell, and 4 out of 5 gives the green
                        ' one.
                        If DtRow("ReserveCount") >= DtRow("MemberLimit") Then
                            .SubItems.Add("마감").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add("가능").ForeColor = Color.MediumSeaGreen
                        End If

                    End With
                Next
            End If


        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvReserveToday.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub


    '#########################################################################################################
    ' 예약 회원 리스트를 보여줍니다.
    Private Sub UpdateList_TodayReserveMember()
        ' Fills lvReserveTodayMember with the members booked into the slot held in
        ' intReserveTimeKey on the today date. It runs on the UI thread, directly from slot
        ' selection or after the add dialog, not through BackgroundWorker1.
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT_LIST",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                                            New SqlClient.SqlParameter("@StartDate", dtpTodayDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpTodayDate.fnGetEndDate))

            lvReserveTodayMember.BeginUpdate()
            lvReserveTodayMember.Items.Clear()

            '모든 검색 결과를 출력한다.
            If dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In dt.Rows
                    With lvReserveTodayMember.Items.Add("", 0)
                        .UseItemStyleForSubItems = False

                        .Tag = New RcCode("", DtRow)

                        .Text = DtRow("MemberNo").ToString
                        .SubItems.Add(DtRow("MemberName").ToString)
                        .SubItems.Add(DtRow("Nickname").ToString)
                        .SubItems.Add(FUNC_MEMBER.fnGetMemberStatus(DtRow("MemberStatus").ToString))

                        ' A GroupBackColor of 0 means the group has no colour. Any other value is
                        ' used as a 32-bit ARGB value for the group cell's background.
                        If CInt(DtRow("GroupBackColor")) <> 0 Then
                            .SubItems.Add(DtRow("GroupName").ToString).BackColor = Color.FromArgb(CInt(DtRow("GroupBackColor")))
                        Else
                            .SubItems.Add(DtRow("GroupName").ToString)
                        End If

                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DtRow("Mobile").ToString))
                        .SubItems.Add(DtRow("EtcMemo").ToString)
                    End With
                Next

            End If


        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvReserveTodayMember.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub


    '#########################################################################################################
    ' 예약 회원 리스트를 보여줍니다.
    Private Sub UpdateList_ReserveList()
        ' Builds the search from the member status and coach combo texts, the group combo value,
        ' the date range and the keyword. The login and member-list flags are passed along as
        ' well.
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT_LIST",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus)),
                                            New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                                            New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                                            New SqlClient.SqlParameter("@StartDate", dtpReserveDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpReserveDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtReserveSearchKeyword.Text))

            lvReserveList.BeginUpdate()
            lvReserveList.Items.Clear()

            '모든 검색 결과를 출력한다.
            If dt.Rows.Count > 0 Then
                For Each DtRow As DataRow In dt.Rows
                    With lvReserveList.Items.Add("", 0)
                        .UseItemStyleForSubItems = False

                        .Tag = New RcCode("", DtRow)

                        .Text = DtRow("MemberNo").ToString
                        .SubItems.Add(DtRow("MemberName").ToString)
                        .SubItems.Add(DtRow("Nickname").ToString)
                        .SubItems.Add(FUNC_MEMBER.fnGetMemberStatus(DtRow("MemberStatus").ToString))

                        If CInt(DtRow("GroupBackColor")) <> 0 Then
                            .SubItems.Add(DtRow("GroupName").ToString).BackColor = Color.FromArgb(CInt(DtRow("GroupBackColor")))
                        Else
                            .SubItems.Add(DtRow("GroupName").ToString)
                        End If

                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DtRow("Mobile").ToString))

                        ' The status cell's colour depends on the status text. A "예약" reservation
                        ' whose date is already before now is greyed, and a future one is green.
                        Select Case DtRow("ReserveStatus").ToString
                            Case "예약"
                                If DtRow("ReserveDate") < Now() Then
                                    .SubItems.Add("예약").ForeColor = Color.Gray
                                Else
                                    .SubItems.Add("예약").ForeColor = Color.MediumSeaGreen
                                End If

                            ' This overload sets the text, foreground, background and font in one
                            ' call, giving gold text on black.
                            Case "부도" : .SubItems.Add("부도", Color.Gold, Color.Black, .Font)
                            Case "취소" : .SubItems.Add("취소").ForeColor = Color.OrangeRed
                        End Select

                        ' The row ends with the date, a "HH:mm~HH:mm" time span, the room, the
                        ' coach and the memo, in the same order as the today list's slot columns.
                        .SubItems.Add(RcUserLib.fnFormatDate(DtRow("ReserveDate")))
                        .SubItems.Add(RcUserLib.fnFormatDateTime(DtRow("StartDate"), "HH:mm") + "~" + RcUserLib.fnFormatDateTime(DtRow("EndDate"), "HH:mm"))
                        .SubItems.Add(DtRow("ReserveRoomName").ToString)
                        .SubItems.Add(DtRow("CoachUserName").ToString)
                        .SubItems.Add(DtRow("EtcMemo").ToString)
                    End With
                Next

            End If


        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvReserveList.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub dtpTodayDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpTodayDate.DateValueChanged
        update_list()
    End Sub

    Private Sub btnTodayRefresh_Click(sender As Object, e As EventArgs) Handles btnTodayRefresh.Click
        update_list()
    End Sub

    Private Sub btnReserveSearchKeyword_Click(sender As Object, e As EventArgs) Handles btnReserveSearchKeyword.Click, txtReserveSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnTodayReserveAdd_Click(sender As Object, e As EventArgs) Handles btnTodayReserveAdd.Click
        ReserveAddAll()
    End Sub

    Private Sub lvReserveToday_DoubleClick(sender As Object, e As EventArgs) Handles lvReserveToday.DoubleClick
        ReserveAddAll()
    End Sub

    ''' <summary>
    ''' Shared by the add button and a double-click on the slot list. It needs a slot chosen in
    ''' lvReserveToday first.
    ''' </summary>
    Private Sub ReserveAddAll()
        If intReserveTimeKey = 0 Then
            FUNC_MSGBOX.ShowMsg("예약할 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The dialog receives the today date and the selected slot key. It is modal, so the
            ' refresh below waits until the dialog closes.
            Dim frmDlg As New frmMemberReserveAddAll(dtpTodayDate.fnGetStartDate, intReserveTimeKey)
            frmDlg.ShowDialog()

            ' Only the member list for the slot is refreshed, not the slot list with its booking
            ' counts.
            UpdateList_TodayReserveMember()

        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnMemberReserveModify_Click(sender As Object, e As EventArgs) Handles btnMemberReserveModify.Click
        sbReserveModify()
    End Sub

    Private Sub lvReserveTodayMember_DoubleClick(sender As Object, e As EventArgs) Handles lvReserveTodayMember.DoubleClick
        sbReserveModify()
    End Sub

    Private Sub btnMemberReserveRemove_Click(sender As Object, e As EventArgs) Handles btnMemberReserveRemove.Click
        sbReserveRemove()
    End Sub

    Private Sub btnTodayExcel_Click(sender As Object, e As EventArgs) Handles btnTodayExcel.Click
        RcExcel.fnExcelOutput(lvReserveToday, "오늘예약", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "오늘예약 엑셀 변환", 0)
    End Sub

    Private Sub btnTodayPrint_Click(sender As Object, e As EventArgs) Handles btnTodayPrint.Click
        Dim cPrint As New rcPrintV2(lvReserveToday, "오늘예약", "", dtpTodayDate.fnGetPrintDate, "",
                                 lvReserveToday.Items.Count.ToString + "건",
                                 VARS.VARS_LOGIN_COMPANY_TITLE,
                                                    True)

        cPrint.sbPrintDocument()
    End Sub

    Private Sub btnListRefresh_Click(sender As Object, e As EventArgs) Handles btnListRefresh.Click
        update_list()
    End Sub

    Private Sub btnListMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnListMemberInfoPopup.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnListReserveModify_Click(sender As Object, e As EventArgs) Handles btnListReserveModify.Click
        sbReserveModify()
    End Sub

    Private Sub lvReserveList_DoubleClick(sender As Object, e As EventArgs) Handles lvReserveList.DoubleClick
        sbReserveModify()
    End Sub

    ''' <summary>
    ''' Used from both tabs. It hands the currently selected member and reservation keys to the
    ''' shared modify routine and reloads the current tab only if that routine returns True.
    ''' </summary>
    Private Sub sbReserveModify()
        If FUNC_RESERVE.fnMemberReserveModify(intMemberKey, intReserveKey) = True Then
            update_list()
        End If
    End Sub

    Private Sub btnListReserveRemove_Click(sender As Object, e As EventArgs) Handles btnListReserveRemove.Click
        sbReserveRemove()
    End Sub

    ''' <summary>
    ''' Used from both tabs. The removal happens only after a key is selected and the user answers
    ''' Yes to the confirmation.
    ''' </summary>
    Private Sub sbReserveRemove()
        If intReserveKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 예약 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 예약 내역을 삭제하시겠습니까?" + vbCrLf + "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' After a successful removal the key is cleared so a second press cannot target the
        ' deleted reservation. The deletion is logged against the selected member, and the tab is
        ' reloaded.
        If FUNC_RESERVE.fnMemberReserveRemove(intReserveKey) = True Then
            intReserveKey = 0
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 예약 내역 삭제", intMemberKey)
            update_list()
        End If
    End Sub

    ''' <summary>
    ''' Wired only to the list tab's call button. It reads the phone number from the first selected
    ''' row's stored source row.
    ''' </summary>
    Private Sub btnTodayCall_Click(sender As Object, e As EventArgs) Handles btnListCall.Click
        If lvReserveList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("예약 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        sbKtCall(RcCode.fnCtype(lvReserveList.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub


    ''' <summary>
    ''' Rejects a zero-length number, then strips separators before raising the event. For example,
    ''' "12-34 5.6" becomes "123456".
    ''' </summary>
    Private Sub sbKtCall(ByVal strPhoneNumber As String)
        If strPhoneNumber.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("전화번호가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            strPhoneNumber = strPhoneNumber.Replace(".", "")
            strPhoneNumber = strPhoneNumber.Replace("_", "")
            strPhoneNumber = strPhoneNumber.Replace("-", "")
            strPhoneNumber = strPhoneNumber.Replace(" ", "")

            ' intMemberKey comes from the last selection in a member list, not from the row the
            ' number was read from.
            RaiseEvent MemberPhoneCall(intMemberKey, strPhoneNumber)

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Passes the whole result list to the shared SMS routine along with the True flag.
    ''' </summary>
    Private Sub btnListSms_Click(sender As Object, e As EventArgs) Handles btnListSms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvReserveList, True)
    End Sub

    Private Sub btnListExcel_Click(sender As Object, e As EventArgs) Handles btnListExcel.Click
        RcExcel.fnExcelOutput(lvReserveList, "예약현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        Dim cPrint As New rcPrintV2(lvReserveList, "예약현황", "", dtpReserveDate.fnGetPrintDate, "",
                                     lvReserveList.Items.Count.ToString + "건",
                                     VARS.VARS_LOGIN_COMPANY_TITLE,
                                                        True)

        cPrint.sbPrintDocument()
    End Sub

    ''' <summary>
    ''' Choosing a slot stores its key and immediately loads its members. Clearing the selection
    ''' only resets the key and leaves the member list as it was.
    ''' </summary>
    Private Sub lvReserveToday_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvReserveToday.SelectedIndexChanged
        If lvReserveToday.SelectedItems.Count = 0 Then
            intReserveTimeKey = 0
            Exit Sub
        End If

        Try
            intReserveTimeKey = RcCode.fnCtype(lvReserveToday.SelectedItems(0).Tag).fnCodeRow("ReserveTimeKey")

            UpdateList_TodayReserveMember()

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Records both keys from the chosen member row so that the modify and remove actions can act
    ''' on it.
    ''' </summary>
    Private Sub lvReserveTodayMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvReserveTodayMember.SelectedIndexChanged
        intMemberKey = lvReserveTodayMember.fnSelectKey("MemberKey")
        intReserveKey = lvReserveTodayMember.fnSelectKey("ReserveKey")
    End Sub

    ''' <summary>
    ''' Same as the today member list, but for the search tab. The popup, modify, remove and call
    ''' actions then use these keys.
    ''' </summary>
    Private Sub lvReserveList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvReserveList.SelectedIndexChanged
        intMemberKey = lvReserveList.fnSelectKey("MemberKey")
        intReserveKey = lvReserveList.fnSelectKey("ReserveKey")
    End Sub
End Class
