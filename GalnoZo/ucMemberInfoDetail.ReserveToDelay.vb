' Manages the detail tabs of one member: reservations, attendance, lockers, wear, coaching,
' breaks, body measurements and points, each shown in a list view with add, modify, remove, export
' and print buttons. The selection handlers store the chosen row's key in the shared field
' intMemberDataKey, with 0 meaning no row is selected, and the single-row modify, remove and
' end-use actions read that field, so the key in use is whichever list last changed selection.
' Changes go through the FUNC_* helpers. Only when a helper returns True does the control log
' deletions to FUNC_WORKLOG, clear the key of a removed row and reload through update_info_detail;
' the locker, wear, coaching and point paths also call update_info. Destructive actions first ask
' a Yes/No question, and any answer other than No lets them go ahead. Export and print pass the
' list view itself to RiverControl's RcExcel and RcPrint.
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

#Region "예약"
    ''' <summary>
    ''' Only the member key is passed. A False result leaves every list as it is.
    ''' </summary>
    Private Sub btnMemberReserveAdd_Click(sender As Object, e As EventArgs) Handles btnMemberReserveAdd.Click
        If FUNC_RESERVE.fnMemberReserveAdd(intMemberKey) Then
            update_info_detail()
        End If
    End Sub
    Private Sub btnMemberReserveModify_Click(sender As Object, e As EventArgs) Handles btnMemberReserveModify.Click
        sbMemberReserveModify()
    End Sub
    Private Sub lvMemberInfoReserve_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoReserve.DoubleClick
        sbMemberReserveModify()
    End Sub
    ''' <summary>
    ''' Reached both from the Modify button and from a double-click on the reservation list.
    ''' </summary>
    Private Sub sbMemberReserveModify()
        ' Reloads intMemberDataKey from the reservation list before it is used, because the shared
        ' field may still hold a key that was stored by another tab's list.
        Call lvMemberInfoReserve_SelectedIndexChanged(Me, EventArgs.Empty)
        If FUNC_RESERVE.fnMemberReserveModify(intMemberKey, intMemberDataKey) Then
            update_info_detail()
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected reservation after a confirmation prompt.
    ''' </summary>
    Private Sub btnMemberReserveRemove_Click(sender As Object, e As EventArgs) Handles btnMemberReserveRemove.Click
        ' Takes the key from the reservation list for the same reason as the modify path, so the
        ' zero check below applies to this list's selection.
        Call lvMemberInfoReserve_SelectedIndexChanged(Me, EventArgs.Empty)
        ' A key of 0 means no reservation row is selected, so the user is warned and nothing is
        ' deleted.
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 예약 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' The result is compared against No rather than tested for Yes, so any dialog result other
        ' than No counts as a confirmation.
        If FUNC_MSGBOX.ShowMsg("선택한 예약 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_RESERVE.fnMemberReserveRemove(intMemberDataKey) Then
                ' The removed row's key is cleared, so later modify or remove actions find 0 until
                ' a new row is selected.
                intMemberDataKey = 0
                ' The log entry carries the member key, not the row key, which has just been set
                ' to 0.
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 예약 내역 삭제", intMemberKey)
                ' After a reservation change only the detail lists are reloaded; update_info is
                ' not called here.
                update_info_detail()
            End If
        End If

    End Sub

    Private Sub btnMemberReserveExcel_Click(sender As Object, e As EventArgs) Handles btnMemberReserveExcel.Click
        ' The file name is the member name text plus the tab suffix, so a name "X" gives "X_예약".
        ' The code page comes from settings.
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoReserve, txtMemberName.Text & "_예약", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberReservePrint_Click(sender As Object, e As EventArgs) Handles btnMemberReservePrint.Click
        ' The header text is the row count, so 12 rows print as "12건". This tab passes True and
        ' 20, where every other tab in this file passes False and 28.
        Dim rcTemp As New RiverControl.RcPrint("예약", "", lvMemberInfoReserve.Items.Count & "건", True, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoReserve, 20)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "출입"
    ''' <summary>
    ''' When the selection is cleared, the key is reset to 0, so the guards in modify and remove
    ''' treat the list as having no row chosen.
    ''' </summary>
    Private Sub lvMemberAttend_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoAttend.SelectedIndexChanged
        If lvMemberInfoAttend.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            ' The key is read from the row's Tag through RcCode, using the "AttendKey" column. If
            ' that read throws, the error is reported under this control's Text, and
            ' intMemberDataKey keeps whatever value it held before.
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoAttend.SelectedItems(0).Tag).fnCodeRow("AttendKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the attendance date reloads every detail list, not just the attendance list.
    ''' </summary>
    Private Sub dtpAttendDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpAttendDate.DateValueChanged
        update_info_detail()
    End Sub

    Private Sub btnMemberAttendAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAttendAdd.Click
        ' The member key is followed by two zero arguments. The row-key argument is 0 here, as in
        ' every Add button in this file.
        If FUNC_ATTEND.fnMemberAttendAdd(intMemberKey, 0, 0) Then
            update_info_detail()
        End If

    End Sub

    Private Sub btnMemberAttendModify_Click(sender As Object, e As EventArgs) Handles btnMemberAttendModify.Click
        sbMemberAttendModify()
    End Sub
    Private Sub lvMemberAttend_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoAttend.DoubleClick
        sbMemberAttendModify()
    End Sub
    ''' <summary>
    ''' Unlike the reservation path, this method does not re-read the selection. It uses the key
    ''' exactly as the most recent SelectedIndexChanged in any list left it.
    ''' </summary>
    Private Sub sbMemberAttendModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' The existing row key is passed, so the helper works on that record. A False result means
        ' nothing is reloaded.
        If FUNC_ATTEND.fnMemberAttendModify(intMemberKey, intMemberDataKey) Then
            update_info_detail()
        End If
    End Sub

    ''' <summary>
    ''' The same zero guard and No-based confirmation are used as in the reservation delete.
    ''' </summary>
    Private Sub btnMemberAttendRemove_Click(sender As Object, e As EventArgs) Handles btnMemberAttendRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 출입 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_ATTEND.fnMemberAttendRemove(intMemberDataKey) Then
                ' The key is reset only after the helper reports that the removal happened. If the
                ' helper returns False, the row stays selected.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 출입 내역 삭제", intMemberKey)
                update_info_detail()
            End If
        End If
    End Sub

    Private Sub btnMemberAttendExcel_Click(sender As Object, e As EventArgs) Handles btnMemberAttendExcel.Click
        ' The export file name ends in "_출입".
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoAttend, txtMemberName.Text & "_출입", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberAttendPrint_Click(sender As Object, e As EventArgs) Handles btnMemberAttendPrint.Click
        ' The attendance list is printed with the member's company title and a count header, in
        ' the same way as the other non-reservation tabs.
        Dim rcTemp As New RiverControl.RcPrint("출입", "", lvMemberInfoAttend.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoAttend, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "사물함"
    ''' <summary>
    ''' Writes to the same shared intMemberDataKey, so selecting a locker row replaces any key
    ''' stored by another tab.
    ''' </summary>
    Private Sub lvMemberLocker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoLocker.SelectedIndexChanged
        If lvMemberInfoLocker.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            ' The locker key comes from the "MemberLockerKey" column of the row's Tag, and a
            ' failed read leaves the previous key in place.
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoLocker.SelectedItems(0).Tag).fnCodeRow("MemberLockerKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Locker changes reload both the member summary (update_info) and the detail lists, in that
    ''' order.
    ''' </summary>
    Private Sub btnMemberLockerAdd_Click(sender As Object, e As EventArgs) Handles btnMemberLockerAdd.Click
        If FUNC_LOCKER.fnMemberLockerAdd(intMemberKey, 0) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberLockerModify_Click(sender As Object, e As EventArgs) Handles btnMemberLockerModify.Click
        sbMemberLockerModify()
    End Sub
    Private Sub lvMemberLocker_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoLocker.DoubleClick
        sbMemberLockerModify()
    End Sub
    ''' <summary>
    ''' Modify and double-click share this path; it needs a selected locker row.
    ''' </summary>
    Private Sub sbMemberLockerModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Editing calls the same fnMemberLockerAdd that the Add button calls with 0, but passes
        ' the selected locker key instead.
        If FUNC_LOCKER.fnMemberLockerAdd(intMemberKey, intMemberDataKey) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    ''' <summary>
    ''' Returning a locker asks for the same kind of confirmation as a delete.
    ''' </summary>
    Private Sub btnMemberLockerRefund_Click(sender As Object, e As EventArgs) Handles btnMemberLockerRefund.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("반납할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 사물함을 반납하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            ' After a successful return the key is not reset, unlike the delete path, so the
            ' returned row's key stays in intMemberDataKey.
            If FUNC_LOCKER.fnMemberLockerRefund(intMemberDataKey) Then
                ' A return is logged under the WORK_DELETE category.
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 사물함 반납", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected locker entry, which is a separate action from returning it.
    ''' </summary>
    Private Sub btnMemberLockerRemove_Click(sender As Object, e As EventArgs) Handles btnMemberLockerRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 사물함을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_LOCKER.fnMemberLockerRemove(intMemberDataKey) Then
                ' The key is cleared because the locker row no longer exists.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 사물함 삭제", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The export file name ends in "_사물함".
    ''' </summary>
    Private Sub btnMemberLockerExccel_Click(sender As Object, e As EventArgs) Handles btnMemberLockerExccel.Click
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoLocker, txtMemberName.Text & "_사물함", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberLockerPrint_Click(sender As Object, e As EventArgs) Handles btnMemberLockerPrint.Click
        ' Prints the locker list with the same layout arguments as the attendance tab.
        Dim rcTemp As New RiverControl.RcPrint("사물함", "", lvMemberInfoLocker.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoLocker, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "운동복"
    ''' <summary>
    ''' Wear rows store their key under "MemberWearKey". An empty selection resets the shared key to
    ''' 0.
    ''' </summary>
    Private Sub lvMemberWear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoWear.SelectedIndexChanged
        If lvMemberInfoWear.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoWear.SelectedItems(0).Tag).fnCodeRow("MemberWearKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a wear record for the member, then reloads both the summary and the detail lists.
    ''' </summary>
    Private Sub btnMemberWearAdd_Click(sender As Object, e As EventArgs) Handles btnMemberWearAdd.Click
        If FUNC_WEAR.fnMemberWearAdd(intMemberKey, 0) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberWearModify_Click(sender As Object, e As EventArgs) Handles btnMemberWearModify.Click
        sbMemberWearModify()
    End Sub
    Private Sub lvMemberWear_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoWear.DoubleClick
        sbMemberWearModify()
    End Sub
    ''' <summary>
    ''' Needs a selected wear row; the edit goes through fnMemberWearAdd with that row's key.
    ''' </summary>
    Private Sub sbMemberWearModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' A True result reloads the summary first, then the detail lists.
        If FUNC_WEAR.fnMemberWearAdd(intMemberKey, intMemberDataKey) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    ''' <summary>
    ''' Ending the use of a wear item follows the same flow as returning a locker, and the key is
    ''' again left set afterward.
    ''' </summary>
    Private Sub btnMemberWearRefund_Click(sender As Object, e As EventArgs) Handles btnMemberWearRefund.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("사용 종료할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 운동복 사용을 종료 하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_WEAR.fnMemberWearRefund(intMemberDataKey) Then
                ' The end of use is logged as WORK_DELETE with the member key.
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 운동복 사용 종료", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected wear record once the user confirms.
    ''' </summary>
    Private Sub btnMemberWearRemove_Click(sender As Object, e As EventArgs) Handles btnMemberWearRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 운동복 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_WEAR.fnMemberWearRemove(intMemberDataKey) Then
                ' The deleted row's key is cleared before the log call and the reload.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 운동복 삭제", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub

    Private Sub btnMemberWearExcel_Click(sender As Object, e As EventArgs) Handles btnMemberWearExcel.Click
        ' The export file name ends in "_운동복".
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoWear, txtMemberName.Text & "_운동복", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberWearPrint_Click(sender As Object, e As EventArgs) Handles btnMemberWearPrint.Click
        ' Prints the wear list with the member's company title and a row-count header.
        Dim rcTemp As New RiverControl.RcPrint("운동복", "", lvMemberInfoWear.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoWear, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "코칭"
    ''' <summary>
    ''' Coaching rows store their key under "CoachingKey".
    ''' </summary>
    Private Sub lvMemberCoaching_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoCoaching.SelectedIndexChanged
        If lvMemberInfoCoaching.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoCoaching.SelectedItems(0).Tag).fnCodeRow("CoachingKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a dialog for adding coaching entries in bulk for the current member.
    ''' </summary>
    Private Sub btnMemberCoachingAddAll_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingAddAll.Click
        ' This path checks the member key instead of the row key, because the dialog is built from
        ' intMemberKey. A value of 0 means no member is loaded.
        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            ' The Using block disposes the dialog after ShowDialog returns. Only an OK result
            ' triggers the reload.
            Using Popup As New frmMemberCoachingAddAll(intMemberKey)
            If Popup.ShowDialog() = Windows.Forms.DialogResult.OK Then
                update_info()
                update_info_detail()
            End If
            End Using
        Catch ex As Exception
            ' An exception from building or showing the dialog is reported here, and no reload
            ' happens.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnMemberCoachingAdd_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingAdd.Click
        ' Adds a single coaching entry, then reloads both the summary and the detail lists.
        If FUNC_COACHING.fnMemberCoachingAdd(intMemberKey, 0) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberCoachingModify_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingModify.Click
        sbMemberCoachingModify()
    End Sub
    Private Sub lvMemberCoaching_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoCoaching.DoubleClick
        sbMemberCoachingModify()
    End Sub
    Private Sub sbMemberCoachingModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 코칭을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Edits the selected coaching entry through the same helper the Add button calls with 0.
        If FUNC_COACHING.fnMemberCoachingAdd(intMemberKey, intMemberDataKey) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberCoachingRemove_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 코칭을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' The prompt warns that the exercise step in progress goes back to the start.
        If FUNC_MSGBOX.ShowMsg("선택한 코칭을 삭제하시겠습니까? 진행중인 운동 단계는 처음으로 초기화됩니다." & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            ' Unlike the other single-row removes, this helper receives the member key as well as
            ' the row key.
            If FUNC_COACHING.fnMemberCoachingRemove(intMemberKey, intMemberDataKey) Then
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 코칭 삭제", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Removes every coaching entry for the member. No row selection is required, and the only
    ''' argument is intMemberKey.
    ''' </summary>
    Private Sub btnMemberCoachingInit_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingInit.Click
        If FUNC_MSGBOX.ShowMsg("모든 코칭을 삭제하시겠습니까? 진행중인 운동 단계는 처음으로 초기화됩니다." & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_COACHING.fnMemberCoachingRemoveAll(intMemberKey) Then
                ' The shared key is cleared after the bulk removal, since any coaching row it
                ' pointed to has been removed. The log uses the same text as a single coaching
                ' delete.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 코칭 삭제", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub

    Private Sub btnMemberCoachingExcel_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingExcel.Click
        ' The export file name ends in "_코칭".
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoCoaching, txtMemberName.Text & "_코칭", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberCoachingPrint_Click(sender As Object, e As EventArgs) Handles btnMemberCoachingPrint.Click
        Dim rcTemp As New RiverControl.RcPrint("코칭", "", lvMemberInfoCoaching.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoCoaching, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "휴식"
    ''' <summary>
    ''' Break rows store their key under "DelayKey".
    ''' </summary>
    Private Sub lvMemberDelay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoDelay.SelectedIndexChanged
        If lvMemberInfoDelay.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoDelay.SelectedItems(0).Tag).fnCodeRow("DelayKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The handler has no parameters, which VB's relaxed delegate binding allows with Handles. The
    ''' date picker is enabled only while the box is checked, and then every detail list is
    ''' reloaded.
    ''' </summary>
    Private Sub chkMemberDelayDate_CheckedChanged() Handles chkMemberDelayDate.CheckedChanged
        dtpMemberDelayDate.Enabled = chkMemberDelayDate.Checked
        update_info_detail()
    End Sub

    ''' <summary>
    ''' A date change reloads only the break list through UpdateList_Member_Delay, while the
    ''' checkbox reloads everything.
    ''' </summary>
    Private Sub dtpMemberDelayDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberDelayDate.DateValueChanged
        UpdateList_Member_Delay()
    End Sub

    Private Sub btnMemberDelayAdd_Click(sender As Object, e As EventArgs) Handles btnMemberDelayAdd.Click
        ' A break change refreshes only the detail lists; update_info is not called.
        If FUNC_DELAY.fnMemberDelayAdd(intMemberKey, 0) Then
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberDelayModify_Click(sender As Object, e As EventArgs) Handles btnMemberDelayModify.Click
        sbMemberDelayModify()
    End Sub
    Private Sub lvMemberDelay_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoDelay.DoubleClick
        sbMemberDelayModify()
    End Sub
    Private Sub sbMemberDelayModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 휴식 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Editing goes through fnMemberDelayAdd with the selected break key.
        If FUNC_DELAY.fnMemberDelayAdd(intMemberKey, intMemberDataKey) Then
            update_info_detail()
        End If
    End Sub

    Private Sub btnMemberDelayRemove_Click(sender As Object, e As EventArgs) Handles btnMemberDelayRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 휴식 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' The confirmation text is generic, and any answer other than No goes ahead.
        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            If FUNC_DELAY.fnMemberDelayRemove(intMemberDataKey) Then
                ' The deleted break's key is cleared so later actions see no selection.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 휴식 내역 삭제", intMemberKey)
                update_info_detail()
            End If
        End If
    End Sub

    Private Sub btnMemberDelayExcel_Click(sender As Object, e As EventArgs) Handles btnMemberDelayExcel.Click
        ' The export file name ends in "_휴식".
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoDelay, txtMemberName.Text & "_휴식", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberDelayPrint_Click(sender As Object, e As EventArgs) Handles btnMemberDelayPrint.Click
        Dim rcTemp As New RiverControl.RcPrint("휴식", "", lvMemberInfoDelay.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoDelay, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "체력 측정"
    ''' <summary>
    ''' Measurement rows store their key under "BodyKey", and a failed read keeps the old key.
    ''' </summary>
    Private Sub lvMemberBody_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoBody.SelectedIndexChanged
        If lvMemberInfoBody.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoBody.SelectedItems(0).Tag).fnCodeRow("BodyKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the break checkbox: it toggles the date picker and reloads every detail
    ''' list.
    ''' </summary>
    Private Sub chkMemberBodyDate_CheckedChanged() Handles chkMemberBodyDate.CheckedChanged
        dtpMemberBodyDate.Enabled = chkMemberBodyDate.Checked
        update_info_detail()
    End Sub

    ''' <summary>
    ''' A date change reloads only the measurement list.
    ''' </summary>
    Private Sub dtpMemberBodyDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberBodyDate.DateValueChanged
        UpdateList_Member_Body()
    End Sub

    Private Sub btnMemberBodyAdd_Click(sender As Object, e As EventArgs) Handles btnMemberBodyAdd.Click
        ' A measurement change reloads only the detail lists, not the summary.
        If FUNC_BODY.fnMemberBodyAdd(intMemberKey, 0) Then
            update_info_detail()
        End If
    End Sub

    Private Sub btnBodyModify_Click(sender As Object, e As EventArgs) Handles btnMemberBodyModify.Click
        sbMemberBodyModify()
    End Sub
    Private Sub lvMemberBody_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoBody.DoubleClick
        sbMemberBodyModify()
    End Sub
    Private Sub sbMemberBodyModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 체력 측정 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Editing goes through fnMemberBodyAdd with the selected measurement key.
        If FUNC_BODY.fnMemberBodyAdd(intMemberKey, intMemberDataKey) Then
            update_info_detail()
        End If
    End Sub

    Private Sub btnBodyRemove_Click(sender As Object, e As EventArgs) Handles btnMemberBodyRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 체력 측정 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            ' The measurement row is removed by its key alone. On success the key is cleared and
            ' the deletion is logged.
            If FUNC_BODY.fnMemberBodyRemove(intMemberDataKey) Then
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 체력 측정 내역 삭제", intMemberKey)
                update_info_detail()
            End If
        End If
    End Sub

    Private Sub btnMemberBodyExcel_Click(sender As Object, e As EventArgs) Handles btnMemberBodyExcel.Click
        ' The export file name ends in "_체력측정".
        RiverControl.RcExcel.fnExcelOutput(lvMemberInfoBody, txtMemberName.Text & "_체력측정", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberBodyPrint_Click(sender As Object, e As EventArgs) Handles btnMemberBodyPrint.Click
        Dim rcTemp As New RiverControl.RcPrint("체력측정", "", lvMemberInfoBody.Items.Count & "건", False, VARS.VARS_LOGIN_COMPANY_TITLE, lvMemberInfoBody, 28)
        rcTemp.sbPrintDocument()
    End Sub
#End Region

#Region "포인트"
    ''' <summary>
    ''' Point rows store their key under "PointKey".
    ''' </summary>
    Private Sub lvMemberPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoPoint.SelectedIndexChanged
        If lvMemberInfoPoint.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
            Return
        End If

        Try
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberInfoPoint.SelectedItems(0).Tag).fnCodeRow("PointKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the point date picker, then reloads every detail list.
    ''' </summary>
    Private Sub chkMemberInfoPoint_CheckedChanged() Handles chkMemberInfoPoint.CheckedChanged
        dtpMemberInfoPoint.Enabled = chkMemberInfoPoint.Checked
        update_info_detail()
    End Sub

    ''' <summary>
    ''' Unlike the break and measurement tabs, a point date change reloads all the detail lists.
    ''' </summary>
    Private Sub dtpPointDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberInfoPoint.DateValueChanged
        update_info_detail()
    End Sub

    ''' <summary>
    ''' This second add button hands off to sbMemberPointAdd.
    ''' </summary>
    Private Sub btnMemberPointAdd2_Click(sender As Object, e As EventArgs) Handles btnMemberPointAdd2.Click
        sbMemberPointAdd()
    End Sub
    Private Sub btnMemberPointModify_Click(sender As Object, e As EventArgs) Handles btnMemberPointModify.Click
        sbMemberPointModify()
    End Sub
    Private Sub lvMemberPoint_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoPoint.DoubleClick
        sbMemberPointModify()
    End Sub
    Private Sub sbMemberPointModify()
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 포인트 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' A point edit also calls update_info, alongside the detail reload.
        If FUNC_POINT.fnMemberPointAdd(intMemberKey, intMemberDataKey) Then
            update_info()
            update_info_detail()
        End If
    End Sub

    ''' <summary>
    ''' Deleting a point entry asks two questions: one confirms the delete, and the other decides
    ''' whether the member's accumulated points change.
    ''' </summary>
    Private Sub btnMemberPointDelete_Click(sender As Object, e As EventArgs) Handles btnMemberPointRemove.Click
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            Dim blnPointEdit As Boolean = True
            ' Only a Yes answer sets blnPointEdit to True. Any other answer deletes the entry and
            ' leaves the accumulated points unchanged.
            If FUNC_MSGBOX.ShowMsg("현재 회원에게 적립된 누적 포인트도 변경하시겠습니까?" & vbNewLine & "아니오를 선택하면, 내역만 삭제되며 포인트는 변경되지 않습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.Yes Then
                blnPointEdit = True
            Else
                blnPointEdit = False
            End If

            ' A point deletion refreshes the member summary and the detail lists, the same as a
            ' point edit.
            If FUNC_POINT.fnMemberPointRemove(intMemberDataKey, blnPointEdit) Then
                ' The key is reset only after the helper returns True.
                intMemberDataKey = 0
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 포인트 내역 삭제", intMemberKey)
                update_info()
                update_info_detail()
            End If
        End If
    End Sub
#End Region

End Class
