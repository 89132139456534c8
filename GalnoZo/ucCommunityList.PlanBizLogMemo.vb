' Loads and edits four kinds of community data in this partial user control: the company schedule,
' a notice, business logs and memos. Each UpdateList_ loader builds SqlParameters from the filter
' controls and runs a stored procedure into the shared dt field. It then rebuilds its list view
' row by row, and the schedule loader also fills the calendar. Button, calendar and keyword
' handlers either call update_list to reload or open an add or modify dialog and reload when it
' returns OK. Selection is tracked in the shared intPlanKey and intBizLogKey fields, where 0 means
' nothing is selected.
Imports RiverSchedule
Imports RiverControl

Partial Public Class ucCommunityList
    Inherits GalnoZo.uc00UserControl

    ''' <summary>
    ''' Fills both lvPlan and the calendar from one CS_USER_PLAN_SELECT result, so the two views
    ''' always show the same filtered rows. The date range, completion flag and keyword are filtered
    ''' by the procedure, while the share checkbox is applied here per row.
    ''' </summary>
    Private Sub UpdateList_Plan()
        '회사일정
        Try
            Me.Cursor = Cursors.WaitCursor


            '--------------------------------------------
            '다시 조회
            '--------------------------------------------

            Dim clsParams(5) As SqlClient.SqlParameter
            ' UserKey and LoginKey are both sent: the first comes from VARS_LOGIN_USER_KEY and the
            ' second from VARS_LOGIN_LOGINUSER_KEY, and the loop below compares rows against the
            ' second.
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            clsParams(1) = New SqlClient.SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY)
            clsParams(2) = New SqlClient.SqlParameter("@StartDate", dtpPlanDate.fnGetStartDate())
            clsParams(3) = New SqlClient.SqlParameter("@EndDate", dtpPlanDate.fnGetEndDate())
            clsParams(4) = New SqlClient.SqlParameter("@CompleteTF", chkCompleteTF.Checked)
            clsParams(5) = New SqlClient.SqlParameter("@Keyword", txtPlanKeyword.Text)

            ' Overwrites the shared dt field, which every loader in this file reuses, so dt only
            ' ever holds the most recent query.
            dt = fnGetExecProcSelect(0, "CS_USER_PLAN_SELECT", clsParams)

            ' BeginUpdate suspends repainting while items are cleared and re-added; it is paired
            ' with EndUpdate in the Finally block.
            lvPlan.BeginUpdate()
            lvPlan.Items.Clear()

            ' Moves the calendar to the start of the selected range so the appointments assigned
            ' below fall in the visible period.
            UcCalendar1.setDate = dtpPlanDate.fnGetStartDate()


            Dim intCnt As Integer = 0

            ' Appointments are collected in a fresh list and assigned to the calendar in one step
            ' after the loop, replacing any earlier set.
            Dim objCalendarList As New RiverSchedule.Data.AppointmentList
            Dim cls_appt As RiverSchedule.Data.Appointment

            Dim clsColor1 As Color = Color.White
            Dim strTitle As String = ""

            Dim ColorTextBrush As Color = Color.Black
            Dim ColorBlockBrush As Color = Color.White
            Dim ColorBlockBrushLight As Color = Color.White

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    intCnt += 1
                    ' Reports whole-percent progress, truncated by Int. For example, with 3 rows
                    ' the reports are 33, 66 and 100. The guard above keeps this division from
                    ' running with zero rows.
                    BackgroundWorker1.ReportProgress(Int((intCnt / dt.Rows.Count) * 100))


                    ' With the share box unchecked every row is shown, and with it checked only
                    ' rows whose LoginKey equals the logged-in key are shown. Because VB Or does
                    ' not short-circuit, LoginKey is converted with CInt for every row and must
                    ' hold a number.
                    If chkShareTF.Checked = False Or VARS_LOGIN_LOGINUSER_KEY = CInt(row.Item("LoginKey")) Then

                        ' Text colour priority: completed plans are greyed out whatever their
                        ' importance, unfinished important plans are OrangeRed, and the rest are
                        ' black.
                        If Not CBool(row.Item("CompleteTF")) Then
                            If row.Item("ImportantTF") Then
                                ColorTextBrush = Color.OrangeRed
                            Else
                                ColorTextBrush = Color.Black
                            End If
                        Else
                            ColorTextBrush = Color.Gainsboro
                        End If

                        ' Block colours are the same for every appointment; only the text colour
                        ' varies per row.
                        ColorBlockBrush = Color.Gainsboro
                        ColorBlockBrushLight = Color.White


                        cls_appt = New RiverSchedule.Data.Appointment()
                        ' The DataRow is stored as the Tag so the calendar event handlers below
                        ' can read PlanKey back from the clicked appointment.
                        cls_appt.Tag = row
                        cls_appt.DateStart = row.Item("PlanDate")
                        ' Each appointment is drawn as a one-hour block starting at PlanDate,
                        ' since the row carries no end time.
                        cls_appt.DateEnd = CDate(row.Item("PlanDate")).AddHours(1)

                        strTitle = ""
                        ' All-day plans show just the title; timed plans are prefixed with the
                        ' hour. For example, a plan at 14:30 titled Meeting becomes "14:30
                        ' Meeting".
                        If row.Item("DayAllTF") Then
                            strTitle += row.Item("PlanTitle").ToString
                        Else
                            strTitle += CDate(row.Item("PlanDate")).ToString("HH:mm") & " " & row.Item("PlanTitle").ToString
                        End If
                        cls_appt.Subject = strTitle
                        cls_appt.Contents = row.Item("PlanMemo").ToString
                        cls_appt.ColorTextBrush = New System.Drawing.SolidBrush(ColorTextBrush)
                        cls_appt.ColorBlockBrush = New System.Drawing.SolidBrush(ColorBlockBrush)
                        cls_appt.ColorBlockBrushLight = New System.Drawing.SolidBrush(ColorBlockBrushLight)
                        objCalendarList.Add(cls_appt)

                        Dim item As ListViewItem = Me.lvPlan.Items.Add("", 0)
                        ' Turning off the item style lets each subitem keep its own ForeColor
                        ' below.
                        item.UseItemStyleForSubItems = False

                        ' The row is wrapped in RcCode so handlers can recover it later through
                        ' RcCode.fnCtype(...).fnCodeRow, as the business-log handlers do.
                        item.Tag = New RcCode("", row)
                        item.Text = RcUserLib.fnFormatDate(row.Item("PlanDate"))
                        item.SubItems.Add(RcUserLib.fnFormatWeekday(row.Item("PlanDate"))).ForeColor = RcUserLib.fnFormatWeekdayColor(row.Item("PlanDate"), False)
                        ' Every branch adds exactly one subitem, keeping the column order fixed:
                        ' date, weekday, time or all-day marker, title, memo, important, complete,
                        ' author.
                        If row.Item("DayAllTF") Then
                            item.SubItems.Add("종일").ForeColor = Color.DodgerBlue
                        Else
                            item.SubItems.Add(RcUserLib.fnFormatDateTime(row.Item("PlanDate"), "HH:mm"))
                        End If
                        item.SubItems.Add(row.Item("PlanTitle").ToString)
                        item.SubItems.Add(row.Item("PlanMemo").ToString)

                        If row.Item("ImportantTF") Then
                            item.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            item.SubItems.Add("").ForeColor = Color.OrangeRed
                        End If

                        If row.Item("CompleteTF") Then
                            item.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            item.SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        item.SubItems.Add(row.Item("LoginName").ToString)

                        item = Nothing
                    End If

                Next
            End If

            ' Sorted before being handed to the calendar, so display order does not depend on the
            ' order the procedure returned rows.
            objCalendarList.SortAppointments()
            UcCalendar1.getCalendar.Appointments = objCalendarList

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Repaints the calendar even after a failure, so it never stays half-drawn. EndUpdate
            ' then re-enables list painting, and the cursor is restored.
            UcCalendar1.getCalendar.Invalidate()

            lvPlan.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub



    ''' <summary>
    ''' Shows the notice in txtNoticeText only while its LimitDate is still in the future; otherwise
    ''' the box is cleared.
    ''' </summary>
    Private Sub update_notice()
        '공지사항
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim clsParams(0) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)

            dt = fnGetExecProcSelect(0, "CS_NOTICE_SELECT", clsParams)

            Dim intCnt As Integer = 0

            ' If several rows come back, each one overwrites the text and font, so the last row
            ' decides what is displayed. With no rows, the notice box is cleared.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    intCnt += 1
                    ' Runs on the UI thread (Load, after frmNoticeModify), not in the worker, so it reports no progress.

                    If row("LimitDate") > Now Then
                        ' The comparison with Now is made on the untyped column value through late
                        ' binding, so LimitDate must hold a date.
                        txtNoticeText.Text = row.Item("NoticeText")
                    Else
                        txtNoticeText.Text = ""
                    End If

                    ' The font size comes from the row's FontSize column and is applied even when
                    ' the notice has expired.
                    txtNoticeText.Font = New Font("맑은 고딕", CInt(row.Item("FontSize")), FontStyle.Bold)
                Next
            Else
                txtNoticeText.Text = ""
            End If


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads business logs filtered by the author combo text, the date range and the keyword.
    ''' ReadLoginKey carries the viewer's login key to the procedure.
    ''' </summary>
    Private Sub UpdateList_BizLog()
        '업무일지
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim clsParams(5) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            clsParams(1) = New SqlClient.SqlParameter("@ReadLoginKey", VARS_LOGIN_LOGINUSER_KEY)
            clsParams(2) = New SqlClient.SqlParameter("@BizLogName", RcCode.fnGetComboTextValue(cboUserName))
            clsParams(3) = New SqlClient.SqlParameter("@StartDate", dtpBizLogDate.fnGetStartDate())
            clsParams(4) = New SqlClient.SqlParameter("@EndDate", dtpBizLogDate.fnGetEndDate())
            clsParams(5) = New SqlClient.SqlParameter("@Keyword", txtBizLogKeyword.Text)

            dt = fnGetExecProcSelect(0, "CS_BIZLOG_SELECT", clsParams)


            lvBizLog.BeginUpdate()
            lvBizLog.Items.Clear()

            Dim intCnt As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    intCnt += 1
                    BackgroundWorker1.ReportProgress(Int((intCnt / dt.Rows.Count) * 100))

                    Dim item As ListViewItem = Me.lvBizLog.Items.Add("", 0)
                    item.UseItemStyleForSubItems = False

                    ' The wrapped row is what the remove and confirm handlers inspect for ReadTF
                    ' and ConfirmTF.
                    item.Tag = New RcCode("", row)
                    item.Text = RcUserLib.fnFormatDate(row.Item("BizLogDate"))
                    item.SubItems.Add(row.Item("BizLogName").ToString)
                    item.SubItems.Add(row.Item("BizLogDesc").ToString)
                    item.SubItems.Add(row.Item("BizLogPlan").ToString)
                    item.SubItems.Add(row.Item("EtcMemo").ToString)

                    ' Read and confirm columns show the timestamp in green when the flag is set
                    ' and a red × otherwise. For example, a log read on 5 March at 09:10 shows
                    ' "03-05 09:10".
                    If row.Item("ReadTF") Then
                        item.SubItems.Add(RcUserLib.fnFormatDateTime(row.Item("ReadDate"), "MM-dd HH:mm")).ForeColor = Color.MediumSeaGreen
                    Else
                        item.SubItems.Add("×").ForeColor = Color.OrangeRed
                    End If

                    If row.Item("ConfirmTF") Then
                        item.SubItems.Add(RcUserLib.fnFormatDateTime(row.Item("ConfirmDate"), "MM-dd HH:mm")).ForeColor = Color.MediumSeaGreen
                    Else
                        item.SubItems.Add("×").ForeColor = Color.OrangeRed
                    End If

                    item = Nothing
                Next

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvBizLog.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Loads memos for the selected memo group and keyword into lvMemo.
    ''' </summary>
    Private Sub UpdateList_Memo()
        '서류/메모
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim clsParams(2) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            ' The group filter is the value, not the text, of cboMemoGroup, unlike the author
            ' filter in the business-log loader.
            clsParams(1) = New SqlClient.SqlParameter("@MemoGroupKey", RcCode.fnGetComboValue(cboMemoGroup))
            clsParams(2) = New SqlClient.SqlParameter("@SearchKeyword", txtMemoKeyword.Text)

            dt = fnGetExecProcSelect(0, "CS_USER_MEMO_SELECT", clsParams)

            lvMemo.BeginUpdate()
            lvMemo.Items.Clear()

            Dim intCnt As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    intCnt += 1
                    BackgroundWorker1.ReportProgress(Int((intCnt / dt.Rows.Count) * 100))

                    Dim item As ListViewItem = Me.lvMemo.Items.Add("", 0)
                    item.UseItemStyleForSubItems = False

                    item.Tag = New RcCode("", row)
                    item.Text = RcUserLib.fnFormatDate(row.Item("RegDate"))
                    item.SubItems.Add(row.Item("MemoGroupName").ToString)
                    item.SubItems.Add(row.Item("MemoContents").ToString)

                    ' Unmodified memos get a grey placeholder plus an empty date cell, so both
                    ' branches add two subitems and later columns stay aligned. For example,
                    ' ModifyCount 3 shows "3회" next to the ModifyDate.
                    If CInt(row.Item("ModifyCount")) = 0 Then
                        item.SubItems.Add("없음").ForeColor = Color.Gray
                        item.SubItems.Add("")
                    Else
                        item.SubItems.Add(row.Item("ModifyCount").ToString & "회")
                        item.SubItems.Add(RcUserLib.fnFormatDate(row.Item("ModifyDate")))
                    End If

                    ' Only important memos get a label; others get an empty cell to keep the
                    ' column count equal.
                    If row.Item("ImportantTF") Then
                        item.SubItems.Add("중요").ForeColor = Color.OrangeRed
                    Else
                        item.SubItems.Add("")
                    End If

                    item = Nothing
                Next

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvMemo.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Selecting an appointment records its PlanKey in intPlanKey, which sbPlanModify and
    ''' btnPlanRemove_Click require to be non-zero.
    ''' </summary>
    Private Sub UcCalendar1_PlanSelected(sender As Object, e As Events.AppointmentEditEventArgs) Handles UcCalendar1.PlanSelected
        intPlanKey = CType(e.Appointment.Tag, DataRow).Item("PlanKey")
    End Sub


    ''' <summary>
    ''' A create request without a date is ignored; otherwise its date is passed as a formatted
    ''' string that sbPlanAdd parses back with CDate.
    ''' </summary>
    Private Sub UcCalendar1_PlanAdd(sender As Object, e As Events.AppointmentCreateEventArgs) Handles UcCalendar1.PlanAdd
        If e.Date.HasValue Then
            sbPlanAdd(e.Date.Value.ToString("yyyy-MM-dd HH:mm:ss"))
        End If
    End Sub

    Private Sub UcCalendar1_PlanEdit(sender As Object, e As Events.AppointmentEditEventArgs) Handles UcCalendar1.PlanEdit
        ' Appointments whose Tag is a String are skipped; only DataRow-tagged appointments, as
        ' built in UpdateList_Plan, carry a PlanKey.
        If Not e.Appointment.Tag.GetType.ToString.Equals("System.String") Then
            intPlanKey = CType(e.Appointment.Tag, DataRow).Item("PlanKey")
            sbPlanModify()
        End If
    End Sub

    ''' <summary>
    ''' A drag passes the new start date to the modify dialog as its seed date, so the move is
    ''' applied through the same edit form.
    ''' </summary>
    Private Sub UcCalendar1_PlanMove(sender As Object, e As Events.AppointmentMoveEventArgs) Handles UcCalendar1.PlanMove
        If Not e.Appointment.Tag.GetType.ToString.Equals("System.String") Then
            intPlanKey = CType(e.Appointment.Tag, DataRow).Item("PlanKey")
            Dim StartDate As String = e.NewDate.ToString("yyyy-MM-dd HH:mm:ss")
            sbPlanModify(StartDate)
        End If
    End Sub

    ''' <summary>
    ''' The handlers below all reload through update_list, so the filter controls take effect on the
    ''' next query.
    ''' </summary>
    Private Sub btnPlanRefresh_Click(sender As Object, e As EventArgs) Handles btnPlanRefresh.Click
        update_list()
    End Sub

    Private Sub dtpPlanDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpPlanDate.DateValueChanged
        update_list()
    End Sub

    Private Sub btnPlanSearch_Click(sender As Object, e As EventArgs) Handles btnPlanSearch.Click
        update_list()
    End Sub

    Private Sub chkShareTF_CheckedChanged() Handles chkShareTF.CheckedChanged
        update_list()
    End Sub

    Private Sub chkCompleteTF_CheckedChanged() Handles chkCompleteTF.CheckedChanged
        update_list()
    End Sub

    Private Sub btnPlanAdd_Click(sender As Object, e As EventArgs) Handles btnPlanAdd.Click
        sbPlanAdd()
    End Sub

    ''' <summary>
    ''' With no seed date, the calendar's currently selected date is used. The round trip through a
    ''' "yyyy-MM-dd HH:mm:ss" string lets callers pass either form.
    ''' </summary>
    Private Sub sbPlanAdd(Optional strSeedDate As String = "")
        Try
            If strSeedDate.Length = 0 Then
                strSeedDate = Me.UcCalendar1.getCalendar.DateSelected.ToString("yyyy-MM-dd HH:mm:ss")
            End If

            Dim frm As New frmPlanAdd(CDate(strSeedDate))
            If frm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPlanModify_Click(sender As Object, e As EventArgs) Handles btnPlanModify.Click
        sbPlanModify()
    End Sub

    Private Sub lvPlan_DoubleClick(sender As Object, e As EventArgs) Handles lvPlan.DoubleClick
        sbPlanModify()
    End Sub

    ''' <summary>
    ''' Opens the plan editor for intPlanKey, with an optional new start date from a calendar move;
    ''' an empty string means keep the stored date. The list reloads only if the dialog returns OK.
    ''' </summary>
    Private Sub sbPlanModify(Optional strSeedDate As String = "")
        ' A key of 0 means no plan has been chosen since the last delete or load.
        If intPlanKey = 0 Then
            ShowMsg("수정할 일정을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmPlanAdd(intPlanKey, strSeedDate)
            If frm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPlanRemove_Click(sender As Object, e As EventArgs) Handles btnPlanRemove.Click
        If intPlanKey = 0 Then
            ShowMsg("삭제할 일정을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The question is answered before any server call, so choosing No leaves everything
        ' unchanged.
        If ShowMsg("선택한 일정을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", vbQuestion + vbYesNo) = DialogResult.No Then Exit Sub

        Try
            Dim clsParams(1) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            clsParams(1) = New SqlClient.SqlParameter("@PlanKey", intPlanKey)

            ' The procedure's scalar result is not checked; the deletion is logged and the list
            ' reloaded regardless.
            fnGetServerReqScalar("CS_USER_PLAN_DELETE", clsParams)
            fnAddWorking(WORK_DELETE, "일정 삭제", 0)
            ' The key is cleared before reloading so a stale key cannot be used to edit or delete
            ' the plan that was just removed.
            intPlanKey = 0
            update_list()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The notice is re-read only when the edit dialog returns OK.
    ''' </summary>
    Private Sub btnNoticeModify_Click(sender As Object, e As EventArgs) Handles btnNoticeModify.Click
        Try
            Dim frm As New frmNoticeModify
            If frm.ShowDialog = DialogResult.OK Then
                update_notice()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports exactly what lvPlan currently shows, so the share filter and other filters affect
    ''' the file. The export uses the code page from settings and is logged as a run action.
    ''' </summary>
    Private Sub btnPlanExcel_Click(sender As Object, e As EventArgs) Handles btnPlanExcel.Click
        RcExcel.fnExcelOutput(Me.lvPlan, "회사일정", My.Settings.CONFIG_EXCEL_CODEPAGE)
        fnAddWorking(WORK_RUN, "회사일정 엑셀 변환", 0)
    End Sub

    ''' <summary>
    ''' Prints the calendar view, not the list.
    ''' </summary>
    Private Sub btnPlanPrint_Click(sender As Object, e As EventArgs) Handles btnPlanPrint.Click
        UcCalendar1.getCalendar.Print()
    End Sub

    ''' <summary>
    ''' Refresh clears the keyword before reloading, which widens the search; the Search button
    ''' keeps it.
    ''' </summary>
    Private Sub btnBizLogRefresh_Click(sender As Object, e As EventArgs) Handles btnBizLogRefresh.Click
        txtBizLogKeyword.Text = ""
        update_list()
    End Sub

    Private Sub dtpBizLogDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpBizLogDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtBizLogKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtBizLogKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnBizLogSearch_Click(sender As Object, e As EventArgs) Handles btnBizLogSearch.Click
        update_list()
    End Sub

    Private Sub btnBizLogAdd_Click(sender As Object, e As EventArgs) Handles btnBizLogAdd.Click
        Try
            Dim frm As New frmBizLogAdd
            If frm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnBizLogModify_Click(sender As Object, e As EventArgs) Handles btnBizLogModify.Click
        sbBizLogModify()
    End Sub

    Private Sub lvBizLog_DoubleClick(sender As Object, e As EventArgs) Handles lvBizLog.DoubleClick
        sbBizLogModify()
    End Sub

    ''' <summary>
    ''' Opens the log editor for intBizLogKey and reloads on OK; a key of 0 means no log is
    ''' selected.
    ''' </summary>
    Private Sub sbBizLogModify()
        If intBizLogKey = 0 Then
            ShowMsg("수정할 업무일지를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmBizLogAdd(intBizLogKey)
            If frm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnBizLogRemove_Click(sender As Object, e As EventArgs) Handles btnBizLogRemove.Click
        If intBizLogKey = 0 Then
            ShowMsg("삭제할 업무일지를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Confirmed logs are protected: administrators get an extra confirmation, while other
        ' users are stopped here. The check reads the first selected list item, so a selection
        ' must exist.
        If RcCode.fnCtype(lvBizLog.SelectedItems(0).Tag).fnCodeRow.Item("ConfirmTF") Then
            If VARS_ADMIN_TF Then
                If ShowMsg("승인된 업무일지 입니다. 그래도 삭제하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.No Then Exit Sub
            Else
                ShowMsg("승인된 업무일지는 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' A final confirmation is needed on every path, so an administrator deleting a confirmed
        ' log answers two prompts.
        If ShowMsg("선택한 업무일지를 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", vbQuestion + vbYesNo) = DialogResult.No Then Exit Sub

        Try
            Dim clsParams(2) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            clsParams(1) = New SqlClient.SqlParameter("@BizLogKey", intBizLogKey)
            ' The login key is sent as LogKey along with the user key and the log key.
            clsParams(2) = New SqlClient.SqlParameter("@LogKey", VARS_LOGIN_LOGINUSER_KEY)

            fnGetServerReqScalar("CS_BIZLOG_DELETE", clsParams)
            fnAddWorking(WORK_DELETE, "업무일지 삭제", 0)
            update_list()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is allowed only for a selected log that has already been read and is not yet
    ''' confirmed; these checks run in that order. Confirming makes the log undeletable for
    ''' non-administrators, as handled in btnBizLogRemove_Click.
    ''' </summary>
    Private Sub btnBizLogConfirm_Click(sender As Object, e As EventArgs) Handles btnBizLogConfirm.Click
        If lvBizLog.SelectedItems.Count = 0 Then
            ShowMsg("승인할 업무일지를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' ReadTF is converted with CBool here, while ConfirmTF below is tested through late
        ' binding. Both must hold boolean-compatible values.
        If Not CBool(RcCode.fnCtype(lvBizLog.SelectedItems(0).Tag).fnCodeRow.Item("ReadTF")) Then
            ShowMsg("아직 읽지 않은 업무일지입니다. 먼저 읽음으로 변경해주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If RcCode.fnCtype(lvBizLog.SelectedItems(0).Tag).fnCodeRow.Item("ConfirmTF") Then
            ShowMsg("이미 승인된 업무일지입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("승인된 업무일지는 수정/삭제가 불가합니다. 선택한 업무일지를 승인하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", vbQuestion + vbYesNo) = DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim clsParams(2) As SqlClient.SqlParameter
            clsParams(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            clsParams(1) = New SqlClient.SqlParameter("@BizLogKey", intBizLogKey)
            ' ConfirmTF is sent as 1 to mark the log confirmed.
            clsParams(2) = New SqlClient.SqlParameter("@ConfirmTF", 1)

            Dim intResult As Integer = fnGetServerReqScalar("CS_BIZLOG_UPDATE_STATUS", clsParams)
            ' The log entry and reload happen only when the procedure returns a positive scalar. A
            ' zero result is treated as no change and shows no message.
            If intResult > 0 Then
                fnAddWorking(WORK_UPDATE, "업무일지 상태 변경", 0)
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports the current lvBizLog contents with the settings code page and logs the run.
    ''' </summary>
    Private Sub btnBizLogExcel_Click(sender As Object, e As EventArgs) Handles btnBizLogExcel.Click
        RcExcel.fnExcelOutput(Me.lvBizLog, "업무일지", My.Settings.CONFIG_EXCEL_CODEPAGE)
        fnAddWorking(WORK_RUN, "업무일지 엑셀 변환", 0)
    End Sub

    ''' <summary>
    ''' As with business logs, Refresh clears the memo keyword before reloading, while Search and
    ''' Enter keep it.
    ''' </summary>
    Private Sub btnMemoRefresh_Click(sender As Object, e As EventArgs) Handles btnMemoRefresh.Click
        txtMemoKeyword.Text = ""
        update_list()
    End Sub

    Private Sub btnMemoSearch_Click(sender As Object, e As EventArgs) Handles btnMemoSearch.Click
        update_list()
    End Sub

    Private Sub txtMemoKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtMemoKeyword.KeyEnter
        update_list()
    End Sub

    ''' <summary>
    ''' A new memo triggers a reload only when the add dialog returns OK.
    ''' </summary>
    Private Sub btnMemoAdd_Click(sender As Object, e As EventArgs) Handles btnMemoAdd.Click
        Try
            Dim frm As New frmPrivateMemoAdd
            If frm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Modify button and double-click both go through sbMemberCounselModify.
    ''' </summary>
    Private Sub btnMemoModify_Click(sender As Object, e As EventArgs) Handles btnMemoModify.Click
        sbMemberCounselModify()
    End Sub

    Private Sub lvMemo_DoubleClick(sender As Object, e As EventArgs) Handles lvMemo.DoubleClick
        sbMemberCounselModify()
    End Sub
End Class
