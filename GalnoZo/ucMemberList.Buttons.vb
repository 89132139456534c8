' Event handlers for a member-management control. Each tab's list view has its own refresh,
' search, edit, SMS, Excel and print buttons. The selection handlers at the bottom store the
' chosen row's keys in the shared fields intMemberKey, intMemberDataKey and intProductKey, read
' from the row Tag through RcCode.fnCtype(...).fnCodeRow. The edit, remove and popup actions then
' read those fields, so a row must be selected before they act. Bulk delete and bulk extension
' work on checked rows rather than the selected row, and most actions end by calling update_list.
Partial Public Class ucMemberList
    Inherits GalnoZo.uc00UserControl

    ''' <summary>
    ''' 회원 즉시 삭제
    ''' </summary>
    Private Sub btnMemberRemoveAll_Click(sender As Object, e As EventArgs) Handles btnMemberRemoveAll.Click
        ' Bulk delete needs at least two checked rows, so a single member cannot be removed
        ' through this path; with zero or one checked it warns and stops.
        If lvMember.CheckedItems.Count < 2 Then
            FUNC_MSGBOX.ShowMsg("일괄 삭제 대상 회원을 최소 2명이상 체크하여 주세요.", vbExclamation)
            Exit Sub

        End If

        If FUNC_MSGBOX.ShowMsg("선택한 고객을 모두 삭제하시겠습니까? 삭제된 데이터는 복구할 수 없습니다." & vbNewLine &
                               "(마지막 확인 질문입니다.)", vbQuestion + vbYesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            For Each lvRow As ListViewItem In lvMember.CheckedItems
                ' When the test-mode flag is set, the row whose MemberKey is 1 is skipped and left
                ' checked.
                If VARS_LOGIN_TEST_MODE_TF And CInt(RiverControl.RcCode.fnCtype(lvRow.Tag).fnCodeRow("MemberKey")) = 1 Then Continue For
                ' Only rows whose removal reports success are unchecked, so failed rows keep their
                ' check and can be retried.
                If FUNC_MEMBER.fnMemberRemove(RiverControl.RcCode.fnCtype(lvRow.Tag).fnCodeRow("MemberKey")) Then lvRow.Checked = False
            Next
            ' One log entry with key 0 is written for the whole batch, whatever number of rows
            ' were actually removed.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 정보 일괄 삭제", 0)
            ' The selected member may be among those deleted, so the key is cleared before the
            ' list reloads.
            intMemberKey = 0
            update_list()

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

    ''' <summary>
    ''' 회원 일괄 연장
    ''' </summary>
    Private Sub btnDelayAddAll_Click(sender As Object, e As EventArgs) Handles btnDelayAddAll.Click
        ' Like bulk delete, bulk extension requires two or more checked rows before the dialog
        ' opens.
        If lvMember.CheckedItems.Count < 2 Then
            FUNC_MSGBOX.ShowMsg("일괄 연장 대상 회원을 최소 2명이상 체크하여 주세요.", vbExclamation)
            Exit Sub

        End If

        Try
            Dim objForm = New frmMemberDelayAddAll()
            ' The name, day count and memo entered in the dialog are read from its controls after
            ' it closes with OK, and the same values are applied to every checked member.
            If objForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    For Each lvRow As ListViewItem In lvMember.CheckedItems
                        ' The stored procedure runs once per checked member, and its scalar result
                        ' is ignored. For example, with three rows checked and a 7-day delay
                        ' entered, three calls are made, each passing @DelayDays = 7 with that
                        ' row's MemberKey.
                        DBREQ.fnGetServerReqScalar("CS_MEMBER_PROGRAM_DELAY_INSERT_ALL",
                                                   New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                   New SqlClient.SqlParameter("@MemberKey", CType(RiverControl.RcCode.fnCtype(lvRow.Tag).fnCodeRow("MemberKey"), Integer)),
                                                   New SqlClient.SqlParameter("@DelayName", objForm.txtDelayName.Text),
                                                   New SqlClient.SqlParameter("@DelayDays", objForm.nudDelayDays.Value),
                                                   New SqlClient.SqlParameter("@EtcMemo", objForm.txtEtcMemo.Text)
                        )

                        ' Each row is unchecked right after its call succeeds. If the third of
                        ' five calls throws, rows one and two end unchecked and rows three to five
                        ' stay checked, which shows where the batch stopped.
                        lvRow.Checked = False
                    Next

                Catch ex As Exception
                    Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
                    ' Leaving here skips the log entry, the completion message and the reload.
                    Exit Sub

                End Try

                ' This runs only when the inner loop reached every row, because its errors
                ' end the handler above.
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 일괄 연장", 0)
                FUNC_MSGBOX.ShowMsg("회원 일괄 연장이 완료되었습니다.", vbInformation)
                update_list()

            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

#Region "회원 S M S 발송"
    ''' <summary>
    ''' 회원 SMS 발송
    ''' </summary>
    Private Sub btnMemberSms_Click(sender As Object, e As EventArgs) Handles btnMemberSms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMember, False)

    End Sub
#End Region

#Region "회원현황"
    ''' <summary>
    ''' 회원현황 엑셀로 변환
    ''' </summary>
    Private Sub btnMemberExcel_Click(sender As Object, e As EventArgs) Handles btnMemberExcel.Click
        ' The Excel file is built from the rows currently shown in lvMember, using the code page
        ' from the settings. The log entry is written after the export call returns.
        RiverControl.RcExcel.fnExcelOutput(lvMember, "회원현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnPrint1_Click(sender As Object, e As EventArgs) Handles btnPrint1.Click
        ' The print subtitle is empty, and the count text is built from the visible rows, e.g. 42
        ' rows gives "42명".
        Call New RiverControl.RcPrint("회원현황", "", lvMember.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvMember, 20).sbPrintDocument()

    End Sub
#End Region

#Region "소속회원현황"
    ''' <summary>
    ''' 소속회원현황 데이터 재조회
    ''' </summary>
    Private Sub btnCompanyRefresh_Click(sender As Object, e As EventArgs) Handles btnCompanyRefresh.Click
        ' The keyword box is cleared before the reload, so the refresh does not reuse the earlier
        ' search text.
        txtSearchKeyword.Text = ""
        update_list()

    End Sub

    ''' <summary>
    ''' 소속회원현황 검색어 엔터 기능
    ''' </summary>
    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_list()

    End Sub

    ''' <summary>
    ''' 소속회원현황 데이터 재조회
    ''' </summary>
    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        update_list()

    End Sub

    ''' <summary>
    ''' 소속회원현황 회원정보 수정
    ''' </summary>
    Private Sub btnCompanyModify_Click(sender As Object, e As EventArgs) Handles btnCompanyModify.Click
        sbMemberModify()

    End Sub
    ''' <summary>
    ''' Double-click and the modify button share sbMemberModify, so both edit the member held in
    ''' intMemberKey.
    ''' </summary>
    Private Sub lvMemberCompany_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberCompany.DoubleClick
        sbMemberModify()

    End Sub

    Private Sub btnCompanySms_Click(sender As Object, e As EventArgs) Handles btnCompanySms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMemberCompany, False)

    End Sub
    ''' <summary>
    ''' 소속회원현황 엑셀 출력
    ''' </summary>
    Private Sub btnCompanyExcel_Click(sender As Object, e As EventArgs) Handles btnCompanyExcel.Click
        ' Uses the same export routine as the main list, but reads the company list view and
        ' writes under its own sheet title.
        RiverControl.RcExcel.fnExcelOutput(lvMemberCompany, "회원직장현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 직장 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnPrint2_Click(sender As Object, e As EventArgs) Handles btnPrint2.Click
        Call New RiverControl.RcPrint("회원직장현황", "", lvMemberCompany.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvMemberCompany, 20).sbPrintDocument()

    End Sub
#End Region

#Region "장기결석 회원현황"
    Private Sub btnAbsentRefresh_Click(sender As Object, e As EventArgs) Handles btnAbsentRefresh.Click
        ' Clears the absent-tab search text before reloading, in the same way as the company
        ' refresh.
        txtMemberSearch7.Text = ""
        update_list()

    End Sub

    Private Sub txtMemberSearch7_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearch7.KeyEnter
        update_list()

    End Sub

    Private Sub btnMemberSearch7_Click(sender As Object, e As EventArgs) Handles btnMemberSearch7.Click
        update_list()

    End Sub

    Private Sub btnAbsentMemberModify_Click(sender As Object, e As EventArgs) Handles btnAbsentMemberModify.Click
        sbMemberModify()

    End Sub
    Private Sub lvMemberAbsent_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberAbsent.DoubleClick
        sbMemberModify()

    End Sub

    Private Sub btnAbsentSmsSend_Click(sender As Object, e As EventArgs) Handles btnAbsentSmsSend.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMemberAbsent, False)

    End Sub

    Private Sub btnAbsentExcel_Click(sender As Object, e As EventArgs) Handles btnAbsentExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvMemberAbsent, "장기결석현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 장기 결석 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnAbsentPrint_Click(sender As Object, e As EventArgs) Handles btnAbsentPrint.Click
        ' The subtitle shows the chosen absence period, taking cboAbsentDay's text and appending
        ' "결석자".
        Call New RiverControl.RcPrint("장기결석현황", cboAbsentDay.Text & " 결석자", lvMemberAbsent.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvMemberAbsent, 20).sbPrintDocument()

    End Sub
#End Region

#Region "연기회원 현황"
    ''' <summary>
    ''' Any change to the delay month picker reloads the list right away, with no separate search
    ''' click.
    ''' </summary>
    Private Sub dtpDelayDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpDelayDate.DateValueChanged
        update_list()

    End Sub

    Private Sub btnDelayRefresh_Click(sender As Object, e As EventArgs) Handles btnDelayRefresh.Click
        update_list()

    End Sub

    Private Sub txtDelayKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtDelayKeyword.KeyEnter
        update_list()

    End Sub

    Private Sub btnDelayKeyword_Click(sender As Object, e As EventArgs) Handles btnDelayKeyword.Click
        update_list()

    End Sub
    Private Sub btnDelayModify_Click(sender As Object, e As EventArgs) Handles btnDelayModify.Click
        sbDelayModify()

    End Sub
    Private Sub lvMemberDelay_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberDelay.DoubleClick
        sbDelayModify()

    End Sub
    ''' <summary>
    ''' intMemberDataKey holds the DelayKey set by lvMemberDelay's selection handler. The
    ''' program-member list also writes this field, with a ProgramKey, so its value comes from
    ''' whichever list set it last. The list reloads only when the edit routine returns True.
    ''' </summary>
    Private Sub sbDelayModify()
        If intMemberDataKey = 0 Then FUNC_MSGBOX.ShowMsg("수정할 연기 내역을 먼저 선택하여 주세요.", vbExclamation) : Exit Sub
        If FUNC_DELAY.fnMemberDelayAdd(intMemberKey, intMemberDataKey) Then update_list()

    End Sub
    Private Sub btnDelayRemove_Click(sender As Object, e As EventArgs) Handles btnDelayRemove.Click
        ' A delay record must be selected before it can be deleted, and then a yes/no confirmation
        ' must be accepted.
        If intMemberDataKey = 0 Then FUNC_MSGBOX.ShowMsg("삭제할 연기 내역을 먼저 선택하여 주세요.", vbExclamation) : Exit Sub
        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine &
                               "(마지막 확인 질문입니다.)", vbQuestion + vbYesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        If FUNC_DELAY.fnMemberDelayRemove(intMemberDataKey) Then
            ' The log entry is written before the keys are reset, so it records the member whose
            ' delay was removed.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 연기 내역 삭제", intMemberKey)
            ' Both keys are cleared because the deleted record no longer exists in the reloaded
            ' list.
            intMemberKey = 0
            intMemberDataKey = 0
            update_list()
        End If

    End Sub

    Private Sub btnDelaySms_Click(sender As Object, e As EventArgs) Handles btnDelaySms.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMemberDelay, False)

    End Sub

    Private Sub btnDelayExcel_Click(sender As Object, e As EventArgs) Handles btnDelayExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvMemberDelay, "연기현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 연기 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnDelayPrint_Click(sender As Object, e As EventArgs) Handles btnDelayPrint.Click
        ' The subtitle is the picker's start date formatted as year and month, e.g. a March 2024
        ' start gives "2024년 03월".
        Call New RiverControl.RcPrint("연기현황", CDate(dtpDelayDate.fnGetStartDate).ToString("yyyy년 MM월"), lvMemberDelay.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvMemberDelay, 20).sbPrintDocument()

    End Sub

#End Region


    Private Sub txtEventSearch_KeyEnter(sender As Object, e As EventArgs) Handles txtEventSearch.KeyEnter
        update_list()

    End Sub
    Private Sub btnEventSearch_Click(sender As Object, e As EventArgs) Handles btnEventSearch.Click
        update_list()

    End Sub
    Private Sub dtpEventDate_DateValueChanged(sender As Object, e As EventArgs)
        update_list()

    End Sub
    Private Sub btnEventRefresh_Click(sender As Object, e As EventArgs) Handles btnEventRefresh.Click
        update_list()

    End Sub
    Private Sub lvEvent_DoubleClick(sender As Object, e As EventArgs) Handles lvEvent.DoubleClick
        ' Opens the member popup for intMemberKey, which lvEvent's selection handler sets, or
        ' resets to 0 when nothing is selected.
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)

    End Sub
    Private Sub btnEventSmsSend_Click(sender As Object, e As EventArgs) Handles btnEventSmsSend.Click
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvEvent, False)

    End Sub
    Private Sub btnEventExcel_Click(sender As Object, e As EventArgs) Handles btnEventExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvEvent, "회원기념일", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 기념일 엑셀 변환", 0)

    End Sub

    Private Sub btnPrint4_Click(sender As Object, e As EventArgs) Handles btnPrint4.Click
        ' Uses RcPrintV2, which takes the list view first. The subtitle is the selected month key
        ' plus "월", e.g. key 5 gives "5월".
        Call New RiverControl.RcPrintV2(lvEvent, "회원기념일", cboEventMonth.fnGetSelectedKey & "월", "", "", lvEvent.Items.Count & "명", VARS_LOGIN_COMPANY_TITLE, True).sbPrintDocument()

    End Sub


    Private Sub lvProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProduct.SelectedIndexChanged
        ' When nothing is selected, the product key is reset and the program-member list is
        ' cleared directly, with no reload.
        If lvProduct.SelectedItems.Count = 0 Then intProductKey = 0 : lvProgramMember.Items.Clear() : Exit Sub

        Try
            ' The selected product's key is stored before update_list, so the reload can read it.
            intProductKey = RiverControl.RcCode.fnCtype(lvProduct.SelectedItems.Item(0).Tag).fnCodeRow("ProductKey")
            update_list()

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub
    Private Sub lvProgramMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProgramMember.SelectedIndexChanged
        ' Clearing the selection resets only intMemberKey; intMemberDataKey keeps its last value.
        If lvProgramMember.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            intMemberKey = RiverControl.RcCode.fnCtype(lvProgramMember.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")
            ' This shared field gets a ProgramKey here, while the delay list stores a DelayKey in
            ' it.
            intMemberDataKey = RiverControl.RcCode.fnCtype(lvProgramMember.SelectedItems.Item(0).Tag).fnCodeRow("ProgramKey")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

    Private Sub lvMemberSecede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberSecede.SelectedIndexChanged
        If lvMemberSecede.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            ' Withdrawn-member rows provide only a MemberKey, so intMemberDataKey is left
            ' unchanged.
            intMemberKey = RiverControl.RcCode.fnCtype(lvMemberSecede.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try


    End Sub

    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged
        ' Same pattern as the other lists: no selection means key 0, which the edit and popup
        ' actions treat as nothing chosen.
        If lvMember.SelectedItems.Count = 0 Then
            intMemberKey = 0

        Else
            Try
                intMemberKey = RiverControl.RcCode.fnCtype(lvMember.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")

            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

            End Try
        End If

    End Sub

    Private Sub lvMemberCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberCompany.SelectedIndexChanged
        If lvMemberCompany.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            ' A bad Tag or missing column is reported through fnErrorReport instead of being
            ' thrown, and intMemberKey keeps its previous value.
            intMemberKey = RiverControl.RcCode.fnCtype(lvMemberCompany.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

    Private Sub lvMemberAbsent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberAbsent.SelectedIndexChanged
        If lvMemberAbsent.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            ' The absent list's selection feeds the same intMemberKey used by the shared
            ' sbMemberModify.
            intMemberKey = RiverControl.RcCode.fnCtype(lvMemberAbsent.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub
    Private Sub lvMemberDelay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberDelay.SelectedIndexChanged
        If lvMemberDelay.SelectedItems.Count = 0 Then
            ' Both keys are reset together, so sbDelayModify and the delay remove button see 0 and
            ' show their warnings.
            intMemberKey = 0 : intMemberDataKey = 0 : Exit Sub

        Else
            Try
                intMemberKey = RiverControl.RcCode.fnCtype(lvMemberDelay.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")
                ' DelayKey goes into intMemberDataKey, which sbDelayModify and the remove handler
                ' pass to FUNC_DELAY.
                intMemberDataKey = RiverControl.RcCode.fnCtype(lvMemberDelay.SelectedItems.Item(0).Tag).fnCodeRow("DelayKey")

            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

            End Try
        End If

    End Sub

    Private Sub lvEvent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvEvent.SelectedIndexChanged
        If lvEvent.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            ' The event list's selection only sets the member key, which its double-click popup
            ' then uses.
            intMemberKey = RiverControl.RcCode.fnCtype(lvEvent.SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

End Class
