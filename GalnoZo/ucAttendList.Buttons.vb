' Event handlers for a member-attendance control with four list views: a daily list, a
' time-ordered attendance list, a monthly board, and a coupon-deduction list. Nearly every date
' change, search keystroke, search button and refresh button on each tab calls update_list. The
' selection handlers copy keys from the selected row's Tag into the shared fields intMemberKey and
' intMemberDataKey. The popup, add, modify, remove and call actions then read those fields, so
' they act on whatever the last selection event stored. UpdateList_Coupon rebuilds the coupon
' list, and UpdateList_AttendInit sizes the board's day columns 29 to 31 to the chosen month.
Imports System.ComponentModel
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft

Partial Public Class ucAttendList
    Inherits uc00UserControl

    ''' <summary>
    ''' Rebuilds lvAttendCoupon from CS_MEMBER_ATTEND_SELECT_COUPON, filtered by the logged-in user,
    ''' the coupon date range and the search text. It then writes the row count and the total
    ''' deducted uses to stCoupon.
    ''' </summary>
    Private Sub UpdateList_Coupon()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The result goes into the field dt rather than a local, so any other code reading dt
            ' afterwards sees the coupon rows. Every '%' is stripped from the keyword before it is
            ' sent.
            dt = DBCONN.fnGetExecProcSelect( _
                    0, _
                    "CS_MEMBER_ATTEND_SELECT_COUPON", _
                    New SqlClient.SqlParameter() {
                         New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                         New SqlClient.SqlParameter("@StartDate", dtpCouponDate.fnGetStartDate), _
                         New SqlClient.SqlParameter("@EndDate", dtpCouponDate.fnGetEndDate), _
                         New SqlClient.SqlParameter("@SearchKeyword", txtCouponSearch.Text.Replace("%", ""))
                    }
                )

            ' BeginUpdate suspends redrawing while the list is cleared and refilled. The matching
            ' EndUpdate sits in Finally, so drawing resumes even if a row throws.
            lvAttendCoupon.BeginUpdate()
            lvAttendCoupon.Items.Clear()

            Dim intUseSum As Integer = 0
            ' intRowCurrent is a 1-based counter used only to compute the progress percentage.
            Dim intRowCurrent = 0

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    intRowCurrent += 1
                    ' The percentage is floored by Int: row 3 of 8 gives 3/8*100 = 37.5, which
                    ' reports 37. The last row always reports 100.
                    BackgroundWorker1.ReportProgress(Int(intRowCurrent / dt.Rows.Count * 100))

                    With lvAttendCoupon.Items.Add("", 0)
                        ' Without this, the subitem BackColor set below would be overridden by the
                        ' item's own style and the group colour would not show.
                        .UseItemStyleForSubItems = False
                        ' The Tag wraps the whole DataRow in an RcCode. The selection and call
                        ' handlers later read MemberKey and Mobile from it, so the procedure must
                        ' return those columns.
                        .Tag = New RiverControl.RcCode("", dr)
                        .Text = dr("MemberNo").ToString
                        .SubItems.Add(dr("MemberName").ToString)
                        .SubItems.Add(dr("NickName").ToString)
                        ' GroupBackColor is read as a packed ARGB integer. A value of 0 is treated
                        ' as "no colour", so that cell keeps the list's default background.
                        If CInt(dr("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                        Else
                            .SubItems.Add(dr("GroupName").ToString)
                        End If

                        .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))
                        .SubItems.Add(dr("ProductName").ToString)
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(dr("UseCount").ToString))
                        .SubItems.Add(CDate(dr("AttendDate")).ToString("yyyy-MM-dd HH:mm"))
                        ' The running total adds the raw UseCount from each row, while the
                        ' displayed cell shows the comma-formatted string. For example, rows with
                        ' 2, 1 and 3 uses give "총차감 6회".
                        intUseSum += dr("UseCount")
                    End With
                Next
            End If
            ' These run even when the query returns no rows, so an empty search shows "0건" and
            ' "총차감 0회" instead of stale totals.
            stCoupon.fnClear()
            stCoupon.fnSetText1(dt.Rows.Count & "건")
            stCoupon.fnSetText2("총차감 " & intUseSum & "회")

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvAttendCoupon.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Hides or shows the day columns 29, 30 and 31 according to the number of days in the month of
    ''' the board's start date. Examples: a 28-day February hides all three, a 29-day February shows
    ''' only ch29, a 30-day month shows ch29 and ch30, and a 31-day month shows all three.
    ''' </summary>
    Private Sub UpdateList_AttendInit()
        Try
            ' Setting Width to 0 hides a column without removing it. Column indexes stay fixed, so
            ' subitems filled by position stay aligned with their days.
            If Date.DaysInMonth(CDate(dtpAttendDateBoard.fnGetStartDate).Year, CDate(dtpAttendDateBoard.fnGetStartDate).Month) > 28 Then
                ch29.Text = "29"
                ch29.Width = 27
            Else
                ch29.Text = ""
                ch29.Width = 0
            End If

            If Date.DaysInMonth(CDate(dtpAttendDateBoard.fnGetStartDate).Year, CDate(dtpAttendDateBoard.fnGetStartDate).Month) > 29 Then
                ch30.Text = "30"
                ch30.Width = 27
            Else
                ch30.Text = ""
                ch30.Width = 0
            End If

            If Date.DaysInMonth(CDate(dtpAttendDateBoard.fnGetStartDate).Year, CDate(dtpAttendDateBoard.fnGetStartDate).Month) > 30 Then
                ch31.Text = "31"
                ch31.Width = 27
            Else
                ch31.Text = ""
                ch31.Width = 0
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All the daily-tab triggers below (date change, refresh, Enter in the search box, search
    ''' button) share the single reload path.
    ''' </summary>
    Private Sub dtpAttendDate2_DateValueChanged(sender As Object, e As EventArgs) Handles dtpAttendDateDay.DateValueChanged
        Call update_list()
    End Sub

    Private Sub btnAttendDayRefresh_Click(sender As Object, e As EventArgs) Handles btnAttendDayRefresh.Click
        Call update_list()
    End Sub

    Private Sub txtMemberSearchDay_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearchDay.KeyEnter
        Call update_list()
    End Sub

    Private Sub btnMemberSearchDay_Click(sender As Object, e As EventArgs) Handles btnMemberSearchDay.Click
        Call update_list()
    End Sub

    ''' <summary>
    ''' Passes the current intMemberKey. The selection handlers reset this to 0 whenever the
    ''' selection is cleared.
    ''' </summary>
    Private Sub btnMemberInfoPopupDay_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupDay.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Bulk attendance: inserts one attendance record for each checked member in lvAttendDay, using
    ''' the date, type, result and SMS choice taken from one dialog.
    ''' </summary>
    Private Sub btnAttendCheck_Click(sender As Object, e As EventArgs) Handles btnAttendCheck.Click
        If lvAttendDay.CheckedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("출석 대상 회원을 체크하여 주세요.(목록에서 마우스 우클릭을 하면, 전체 체크를 할 수 있습니다.)", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Using frm As New frmMemberAttendAddAll
            Dim dtmAttend As Date

            If frm.ShowDialog = DialogResult.OK Then
                ' The date comes from the date picker and the hour and minute from the time
                ' picker, with seconds forced to 0. If rsTimeDiv is checked, the value is replaced
                ' by Now, which includes seconds.
                dtmAttend = New Date(frm.dtpAttendDate.Value.Year, frm.dtpAttendDate.Value.Month, frm.dtpAttendDate.Value.Day, frm.dtpAttendTime.Value.Hour, frm.dtpAttendTime.Value.Minute, 0)
                If frm.rsTimeDiv.Checked Then
                    dtmAttend = Now
                End If

                ' The members are inserted one at a time with no surrounding transaction. If one
                ' insert throws, the earlier ones stay saved, the Catch reports the error, and the
                ' completion message and refresh are skipped.
                For Each lvItem As ListViewItem In lvAttendDay.CheckedItems
                    ' AttendKey 0, ProgramKey 0 and MinusCount 0 are passed for every member.
                    ' AttendType is 0 when rdoAttendType is checked and 1 otherwise. MemberKey
                    ' comes from the RcCode stored in each item's Tag.
                    Call DBCONN.fnGetExecProcScalar( _
                        0, _
                        "CS_MEMBER_ATTEND_INSERT", _
                        New SqlClient.SqlParameter() {
                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                            New SqlClient.SqlParameter("@AttendKey", 0), _
                            New SqlClient.SqlParameter("@MemberKey", RiverControl.RcCode.fnCtype(lvItem.Tag).fnCode("MemberKey")), _
                            New SqlClient.SqlParameter("@AttendType", IIf(frm.rdoAttendType.Checked, 0, 1)), _
                            New SqlClient.SqlParameter("@AttendResult", frm.txtAttendResult.Text), _
                            New SqlClient.SqlParameter("@AttendDate", dtmAttend), _
                            New SqlClient.SqlParameter("@ProgramKey", 0), _
                            New SqlClient.SqlParameter("@MinusCount", 0), _
                            New SqlClient.SqlParameter("@SendSmsTF", frm.chkSmsSendTF.Checked)
                        } _
                    )
                    ' Writes one work-log entry per inserted member, keyed by that member.
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "출입 등록", RiverControl.RcCode.fnCtype(lvItem.Tag).fnCode("MemberKey"))
                Next

                FUNC_MSGBOX.ShowMsg("일괄 출입 체크가 완료되었습니다.", MsgBoxStyle.Information)
                Call update_list()
            End If
            End Using

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks every row. Wrapping the loop in BeginUpdate/EndUpdate avoids one repaint per item on
    ''' long lists.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        lvAttendDay.BeginUpdate()
        For Each lvItem As ListViewItem In lvAttendDay.Items
            lvItem.Checked = True
        Next
        lvAttendDay.EndUpdate()
    End Sub

    Private Sub btnDeSelectAll_Click(sender As Object, e As EventArgs) Handles btnDeSelectAll.Click
        lvAttendDay.BeginUpdate()
        For Each lvItem As ListViewItem In lvAttendDay.Items
            lvItem.Checked = False
        Next
        lvAttendDay.EndUpdate()
    End Sub

    ''' <summary>
    ''' Inverts each row's check state individually, so a mixed selection becomes its complement.
    ''' </summary>
    Private Sub btnSelectReverse_Click(sender As Object, e As EventArgs) Handles btnSelectReverse.Click
        lvAttendDay.BeginUpdate()
        For Each lvItem As ListViewItem In lvAttendDay.Items
            lvItem.Checked = Not lvItem.Checked
        Next
        lvAttendDay.EndUpdate()
    End Sub

    Private Sub btnAttendDaySms_Click(sender As Object, e As EventArgs) Handles btnAttendDaySms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvAttendDay, False)
    End Sub

    ''' <summary>
    ''' The export encoding comes from the CONFIG_EXCEL_CODEPAGE setting. The work log records the
    ''' run with key 0 because no single member is involved.
    ''' </summary>
    Private Sub btnAttendDayExcel_Click(sender As Object, e As EventArgs) Handles btnAttendDayExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvAttendDay, "일별출석현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "일별 출석 현황 엑셀 변환", 0)
    End Sub

    ''' <summary>
    ''' The print subtitle joins the selected texts of the status, group and user combos with " / ".
    ''' For example, "A / B / " is trimmed to "A / B /", then TrimEnd removes the slash, leaving "A
    ''' / B " with a trailing space. With nothing selected, the subtitle is empty.
    ''' </summary>
    Private Sub btnAttendDayPrint_Click(sender As Object, e As EventArgs) Handles btnAttendDayPrint.Click
        Dim strTitle1 As String = ""
        If cboMemberStatusDay.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberStatusDay.fnGetSelectedText & " / "
        End If
        If cboMemberGroupDay.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberGroupDay.fnGetSelectedText & " / "
        End If
        If cboUserNameDay.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboUserNameDay.fnGetSelectedText & " / "
        End If
        strTitle1 = strTitle1.Trim.TrimEnd("/"c)

        ' The row count is printed with the "명" suffix as the summary. The trailing True is passed
        ' through to RcPrintV2 unchanged.
        With New RiverControl.RcPrintV2(Me.lvAttendDay, "일별출석현황", dtpAttendDateDay.fnGetPrintDate, strTitle1, "", lvAttendDay.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
            .sbPrintDocument()
        End With

    End Sub


    ''' <summary>
    ''' The time-list tab uses the same reload triggers as the daily tab.
    ''' </summary>
    Private Sub dtpAttendDate1_DateValueChanged(sender As Object, e As EventArgs) Handles dtpAttendDate1.DateValueChanged
        Call update_list()
    End Sub

    Private Sub btnAttendListRefresh_Click(sender As Object, e As EventArgs) Handles btnAttendListRefresh.Click
        Call update_list()
    End Sub

    Private Sub txtMemberSearch_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearch.KeyEnter
        Call update_list()
    End Sub

    Private Sub btnMemberSearch_Click(sender As Object, e As EventArgs) Handles btnMemberSearch.Click
        Call update_list()
    End Sub

    Private Sub btnMemberInfoPopupTime_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupTime.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnAttendModify_Click(sender As Object, e As EventArgs) Handles btnAttendModify.Click
        sbAttendModify()
    End Sub

    ''' <summary>
    ''' A double-click goes through the same guarded path as the Modify button.
    ''' </summary>
    Private Sub lvAttendList_DoubleClick(sender As Object, e As EventArgs) Handles lvAttendList.DoubleClick
        sbAttendModify()
    End Sub
    ''' <summary>
    ''' Needs intMemberDataKey, which only the lvAttendList selection handler sets. The list is
    ''' reloaded only when the modify call returns True.
    ''' </summary>
    Private Sub sbAttendModify()
        If Me.intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If FUNC_ATTEND.fnMemberAttendModify(Me.intMemberKey, Me.intMemberDataKey) Then
            Call update_list()
        End If
    End Sub
    ''' <summary>
    ''' Removes the attendance record identified by intMemberDataKey and logs the deletion against
    ''' intMemberKey.
    ''' </summary>
    Private Sub btnAttendRemove_Click(sender As Object, e As EventArgs) Handles btnAttendRemove.Click
        If Me.intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 출결 사항을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The check is "not No" rather than "is Yes", so any result other than No goes ahead with
        ' the deletion.
        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> DialogResult.No Then
            If FUNC_ATTEND.fnMemberAttendRemove(Me.intMemberDataKey) Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 출입 내역 삭제", Me.intMemberKey)
                Call update_list()
            End If
        End If
    End Sub
    Private Sub btnAttendListSms_Click(sender As Object, e As EventArgs) Handles btnAttendListSms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvAttendList, False)
    End Sub

    Private Sub btnAttendListExcel_Click(sender As Object, e As EventArgs) Handles btnAttendListExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvAttendList, "시간별출석현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "시간별 출석 현황 엑셀 변환", 0)
    End Sub

    ''' <summary>
    ''' Builds its subtitle the same way as the daily print, but from the time-tab combos and
    ''' dtpAttendDate1.
    ''' </summary>
    Private Sub btnAttendListPrint_Click(sender As Object, e As EventArgs) Handles btnAttendListPrint.Click
        Dim strTitle1 As String = ""
        If cboMemberStatus.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberStatus.fnGetSelectedText & " / "
        End If
        If cboMemberGroup.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberGroup.fnGetSelectedText & " / "
        End If
        If cboUserName.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboUserName.fnGetSelectedText & " / "
        End If
        strTitle1 = strTitle1.Trim.TrimEnd("/"c)
        With New RiverControl.RcPrintV2(Me.lvAttendList, "시간별출석현황", dtpAttendDate1.fnGetPrintDate, strTitle1, "", lvAttendList.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
            .sbPrintDocument()
        End With

    End Sub


    ''' <summary>
    ''' The board tab uses the same reload triggers as the other tabs.
    ''' </summary>
    Private Sub dtpAttendDateBoard_DateValueChanged(sender As Object, e As EventArgs) Handles dtpAttendDateBoard.DateValueChanged
        Call update_list()
    End Sub

    Private Sub btnAttendRefresh_Click(sender As Object, e As EventArgs) Handles btnAttendRefresh.Click
        Call update_list()
    End Sub

    Private Sub txtMemberSearch3_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearchBoard.KeyEnter
        Call update_list()
    End Sub

    Private Sub btnMemberSearch3_Click(sender As Object, e As EventArgs) Handles btnMemberSearchBoard.Click
        Call update_list()
    End Sub

    Private Sub btnMemberInfoPopupBoard_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupBoard.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Adds attendance for the currently selected member, passing zeros for the other two
    ''' arguments. The list reloads only when the add call reports success.
    ''' </summary>
    Private Sub btnMemberAttendAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAttendAdd.Click
        If FUNC_ATTEND.fnMemberAttendAdd(Me.intMemberKey, 0, 0) Then
            Call update_list()
        End If
    End Sub


    Private Sub btnAttendBoardSms_Click(sender As Object, e As EventArgs) Handles btnAttendBoardSms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvAttendBoard, False)
    End Sub

    Private Sub btnAttendExcel_Click(sender As Object, e As EventArgs) Handles btnAttendBoardExcel.Click
        RiverControl.RcExcel.fnExcelOutput(Me.lvAttendBoard, "출석부", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "출석부 엑셀 변환", 0)
    End Sub

    Private Sub btnAttendBoardPrint_Click(sender As Object, e As EventArgs) Handles btnAttendBoardPrint.Click
        Dim strTitle1 As String = ""
        If cboMemberStatusBoard.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberStatusBoard.fnGetSelectedText & " / "
        End If
        If cboMemberGroupBoard.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboMemberGroupBoard.fnGetSelectedText & " / "
        End If
        If cboUserNameBoard.fnGetSelectedText.Length > 0 Then
            strTitle1 &= cboUserNameBoard.fnGetSelectedText & " / "
        End If
        strTitle1 = strTitle1.Trim.TrimEnd("/"c)
        With New RiverControl.RcPrintV2(Me.lvAttendBoard, "출석부", dtpAttendDateBoard.fnGetPrintDate, strTitle1, "", lvAttendBoard.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
            .sbPrintDocument()
        End With
    End Sub


    ''' <summary>
    ''' The coupon tab uses the same reload triggers as the other tabs.
    ''' </summary>
    Private Sub btnCouponRefresh_Click(sender As Object, e As EventArgs) Handles btnCouponRefresh.Click
        Call update_list()
    End Sub

    Private Sub dtpCouponDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpCouponDate.DateValueChanged
        Call update_list()
    End Sub

    Private Sub txtCouponSearch_KeyEnter(sender As Object, e As EventArgs) Handles txtCouponSearch.KeyEnter
        Call update_list()
    End Sub

    Private Sub btnCouponSearch_Click(sender As Object, e As EventArgs) Handles btnCouponSearch.Click
        Call update_list()
    End Sub

    Private Sub btnMemberInfoPopupCoupon_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupCoupon.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, Me.intMemberKey)
    End Sub

    ''' <summary>
    ''' A double-click opens the same member popup as the button, for the member stored by
    ''' lvCoupon_SelectedIndexChanged.
    ''' </summary>
    Private Sub lvCoupon_DoubleClick(sender As Object, e As EventArgs) Handles lvAttendCoupon.DoubleClick
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, Me.intMemberKey)
    End Sub

    Private Sub btnCouponSms_Click(sender As Object, e As EventArgs) Handles btnCouponSms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvAttendCoupon, False)
    End Sub

    Private Sub btnCouponExcel_Click(sender As Object, e As EventArgs) Handles btnCouponExcel.Click
        RiverControl.RcExcel.fnExcelOutput(Me.lvAttendCoupon, "쿠폰차감내역", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "쿠폰차감내역 엑셀 변환", 0)
    End Sub

    ''' <summary>
    ''' The coupon tab has no filter combos, so the subtitle stays empty and the trim line leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub btnCouponPrint_Click(sender As Object, e As EventArgs) Handles btnCouponPrint.Click
        Dim strTitle1 = ""
        strTitle1 = strTitle1.Trim.TrimEnd("/"c)
        With New RiverControl.RcPrintV2(Me.lvAttendCoupon, "쿠폰차감내역", dtpCouponDate.fnGetPrintDate, strTitle1, "", lvAttendCoupon.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
            .sbPrintDocument()
        End With
    End Sub
    ''' <summary>
    ''' Calls the member in the first selected row, using the Mobile value read from that row's Tag.
    ''' </summary>
    Private Sub btnAttendDayCall_Click(sender As Object, e As EventArgs) Handles btnAttendDayCall.Click
        If Me.lvAttendDay.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call sbKtCall(RiverControl.RcCode.fnCtype(Me.lvAttendDay.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub
    ''' <summary>
    ''' Normalises a phone number and raises MemberPhoneCall. Whatever handles the event does the
    ''' dialling; this control only supplies the key and the number.
    ''' </summary>
    Private Sub sbKtCall(ByVal strPhoneNumber As String)
        If strPhoneNumber.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("전화번호가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' Removes '.', '_', '-' and spaces, so "02-123 4567" becomes "021234567". Any other
            ' characters pass through unchanged.
            strPhoneNumber = strPhoneNumber.Replace(".", "")
            strPhoneNumber = strPhoneNumber.Replace("_", "")
            strPhoneNumber = strPhoneNumber.Replace("-", "")
            strPhoneNumber = strPhoneNumber.Replace(" ", "")

            ' The member key sent is the shared intMemberKey, not one read from the row. It
            ' matches the phone number only because the selection handler for the same row ran
            ' first.
            RaiseEvent MemberPhoneCall(Me.intMemberKey, strPhoneNumber)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnAttendListCall_Click(sender As Object, e As EventArgs) Handles btnAttendListCall.Click
        If Me.lvAttendList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call sbKtCall(RiverControl.RcCode.fnCtype(Me.lvAttendList.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub

    Private Sub btnAttendBoardCall_Click(sender As Object, e As EventArgs) Handles btnAttendBoardCall.Click
        If Me.lvAttendBoard.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call sbKtCall(RiverControl.RcCode.fnCtype(Me.lvAttendBoard.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub

    Private Sub btnCouponCall_Click(sender As Object, e As EventArgs) Handles btnCouponCall.Click
        If Me.lvAttendCoupon.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call sbKtCall(RiverControl.RcCode.fnCtype(Me.lvAttendCoupon.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub

    ''' <summary>
    ''' Both keys are reset first, so a cleared selection leaves no stale keys for modify or remove.
    ''' </summary>
    Private Sub lvAttendList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAttendList.SelectedIndexChanged
        Me.intMemberKey = 0
        Me.intMemberDataKey = 0
        If Me.lvAttendList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            ' MemberKey is copied only if the row has that column. AttendKey is read
            ' unconditionally, so a row without it ends in the error report with intMemberDataKey
            ' still 0.
            If RiverControl.RcCode.fnCtype(Me.lvAttendList.SelectedItems(0).Tag).fnCodeExists("MemberKey") Then
                Me.intMemberKey = RiverControl.RcCode.fnCtype(Me.lvAttendList.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            End If
            Me.intMemberDataKey = RiverControl.RcCode.fnCtype(Me.lvAttendList.SelectedItems(0).Tag).fnCodeRow("AttendKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    ''' <summary>
    ''' This resets only intMemberKey. intMemberDataKey keeps whatever lvAttendList last stored.
    ''' </summary>
    Private Sub lvAttendDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAttendDay.SelectedIndexChanged
        Me.intMemberKey = 0
        If Me.lvAttendDay.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            If RiverControl.RcCode.fnCtype(Me.lvAttendDay.SelectedItems(0).Tag).fnCodeExists("MemberKey") Then
                Me.intMemberKey = RiverControl.RcCode.fnCtype(Me.lvAttendDay.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as the daily list: intMemberKey is reset and then taken from the row's
    ''' MemberKey when that column exists.
    ''' </summary>
    Private Sub lvAttendBoard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAttendBoard.SelectedIndexChanged
        Me.intMemberKey = 0
        If Me.lvAttendBoard.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            If RiverControl.RcCode.fnCtype(Me.lvAttendBoard.SelectedItems(0).Tag).fnCodeExists("MemberKey") Then
                Me.intMemberKey = RiverControl.RcCode.fnCtype(Me.lvAttendBoard.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern for the coupon list. The popup and call buttons on this tab rely on the key it
    ''' stores.
    ''' </summary>
    Private Sub lvCoupon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAttendCoupon.SelectedIndexChanged
        Me.intMemberKey = 0
        If Me.lvAttendCoupon.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            If RiverControl.RcCode.fnCtype(Me.lvAttendCoupon.SelectedItems(0).Tag).fnCodeExists("MemberKey") Then
                Me.intMemberKey = RiverControl.RcCode.fnCtype(Me.lvAttendCoupon.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Signature of MemberPhoneCall: the member key first, then the number with separators already
    ''' removed by sbKtCall.
    ''' </summary>
    Public Delegate Sub MemberPhoneCallEventHandler(ByVal intMemberKey As Integer, ByVal strPhoneNumber As String)

End Class
