' Drives the member screen's event-day list, product list and the buttons on its member, program
' and expiring-member tabs. The two UpdateList_ routines refill a ListView from stored procedures
' through the shared dt field. Each item keeps its source row in Tag as an RcCode. The button
' handlers act on the selection held in intMemberKey and intMemberDataKey, call the fnMember
' helpers or the server directly, and then call update_list to reload. Deletes and bulk actions
' are logged through fnAddWorking after they succeed.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports RiverControl

Partial Public Class ucMemberList
    Inherits GalnoZo.uc00UserControl

    ''' <summary>
    ''' Fills lvEvent with members whose event day matches the event type, month, day, status and
    ''' keyword filters. All filters are read from the tab's combo boxes and search box at call
    ''' time.
    ''' </summary>
    Private Sub UpdateList_Event()

        Try
            Cursor = Cursors.WaitCursor

            ' The result lands in the shared dt field, so any routine that reads dt afterwards
            ' sees these rows.
            dt = fnGetServerReqSelect("CS_MEMBER_ANNIDAY_SELECT",
                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                      New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                      New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                      New SqlParameter("@EventDiv", RcCode.fnGetComboValue(cboEventDiv)),
                                      New SqlParameter("@EventMonth", cboEventMonth.fnGetSelectedKey()),
                                      New SqlParameter("@EventDay", cboEventDay.fnGetSelectedKey()),
                                      New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus4)),
                                      New SqlParameter("@SearchKeyword", txtEventSearch.Text))

            ' BeginUpdate here is paired with EndUpdate in Finally, so the list repaints even when
            ' the query or a row throws.
            lvEvent.BeginUpdate()
            lvEvent.Items.Clear()

            Dim loop_cnt As Integer = 0
            ' When no rows match, the cleared list stays empty and no progress is reported.
            If dt.Rows.Count > 0 Then
                For Each data As DataRow In dt.Rows

                    loop_cnt += 1
                    ' The percentage is floored from the running count. With 3 rows the reports
                    ' are 33, 66 and 100, so the last row always reports 100.
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor(loop_cnt / dt.Rows.Count * 100)))

                    ' Picks image 10 when Gender is 1, image 9 when it is 0, and image 0 for any
                    ' other value. The member number becomes the item text.
                    With lvEvent.Items.Add("", IIf(data("Gender") = 1, 10, IIf(data("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        ' Keeping the whole row in Tag lets later handlers read fields such as
                        ' MemberKey or MemberName from the selected item without a new query.
                        .Tag = New RcCode("", data)
                        .Text = data("MemberNo").ToString
                        .SubItems.Add(data("MemberName").ToString)
                        .SubItems.Add(data("NickName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(data("Mobile").ToString))
                        .SubItems.Add(data("EventName").ToString)
                        ' Year, month and day are converted with CInt, so a row with a null part
                        ' of the date throws and drops into the Catch, ending the fill at that
                        ' row.
                        .SubItems.Add(RcUserLib.fnFormatBirthday(CInt(data("EventYear")), CInt(data("EventMonth")), CInt(data("EventDay")), False))
                        .SubItems.Add(data("EtcMemo").ToString)
                    End With

                Next
            End If

        Catch ex As Exception
            ' Errors are reported under the control's Text, and the list keeps whatever rows were
            ' added before the failure.
            fnErrorReport(Text, ex)

        Finally
            lvEvent.EndUpdate()
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds lvProduct in two queries. The first creates one ListView group per product group,
    ''' keyed by GroupKey as text. The second adds each product and places it in its group.
    ''' </summary>
    Private Sub UpdateList_Product()

        Try
            Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_USER_PROGRAM_GROUP_SELECT",
                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            lvProduct.BeginUpdate()
            ' Groups are cleared along with items, so repeated calls do not stack duplicate
            ' groups.
            lvProduct.Groups.Clear()
            lvProduct.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each ProductGroup As DataRow In dt.Rows

                    lvProduct.Groups.Add(ProductGroup("GroupKey").ToString, ProductGroup("GroupName").ToString)

                Next
            End If

            ' A group keyed "0" is always appended last, so products whose GroupKey is 0 fall into
            ' this no-group bucket.
            lvProduct.Groups.Add("0", "그룹 없음")

            ' UseOnlyTF is sent as True for this product query.
            dt = fnGetServerReqSelect("CS_USER_PROGRAM_SELECT",
                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                      New SqlParameter("@UseOnlyTF", True))

            If dt.Rows.Count > 0 Then

                For Each data As DataRow In dt.Rows

                    With lvProduct.Items.Add(data("ProductName").ToString, 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", data)
                        ' The group is looked up by the same string key used when the groups were
                        ' added. For example, a GroupKey of 3 finds the group added under "3", and
                        ' a key with no matching group leaves the item with no group.
                        .Group = lvProduct.Groups(data("GroupKey").ToString)
                    End With

                Next
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)

        Finally
            lvProduct.EndUpdate()
            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub btnMemberRefresh_Click(sender As Object, e As EventArgs) Handles btnMemberRefresh.Click
        ' Clearing the keyword before update_list makes Refresh reload the member tab without the
        ' search filter. Enter and the search button keep the typed keyword.
        txtMemberSearch0.Text = ""
        update_list()
    End Sub

    Private Sub txtMemberSearch0_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearch0.KeyEnter
        update_list()
    End Sub

    Private Sub btnMemberSearch0_Click(sender As Object, e As EventArgs) Handles btnMemberSearch0.Click
        update_list()
    End Sub

    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs)
        ' Every popup button opens the member currently held in intMemberKey, whichever tab the
        ' button sits on.
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupSecede_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupSecede.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupAll_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupAll.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupCompany_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupCompany.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupAbsent_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupAbsent.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupDelay_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupDelay.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupEvent_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupEvent.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAdd.Click

        ' The list reloads only when fnMemberAdd reports success, so a cancelled add leaves the
        ' view as it was.
        If fnMemberAdd("") Then
            update_list()
        End If

    End Sub

    Private Sub btnMemberModify_Click(sender As Object, e As EventArgs) Handles btnMemberModify.Click

        sbMemberModify()

    End Sub

    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick

        sbMemberModify()

    End Sub

    ''' <summary>
    ''' Shared by the modify button, the secede tab's modify button and double-click on lvMember. It
    ''' works on intMemberKey rather than on the clicked list.
    ''' </summary>
    Private Sub sbMemberModify()

        ' A key of 0 means no member is selected. This check comes before the permission check.
        If intMemberKey = 0 Then
            ShowMsg("정보를 수정할 고객을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Editing is gated by VARS_PERMIT_MEMBER_ADD_TF, the same flag name used for adding.
        If VARS.VARS_PERMIT_MEMBER_ADD_TF = False Then
            ShowMsg("회원 정보를 수정할 권한이 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            '회원정보
            Dim modifyForm As New frmMemberModify(intMemberKey)

            ' Only an OK result from the dialog triggers a reload.
            If modifyForm.ShowDialog = DialogResult.OK Then
                update_list()
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)

        End Try

    End Sub

    Private Sub btnMemberRemove_Click(sender As Object, e As EventArgs) Handles btnMemberRemove.Click

        ' The main tab's remove button passes lvProgramMember, whose selected item supplies the
        ' name written to the work log.
        sbMemberRemove(lvProgramMember)

    End Sub

    ''' <summary>
    ''' Checks the selection, asks for confirmation, then refuses member key 1 in test mode. Only
    ''' after all three does it delete.
    ''' </summary>
    Private Sub sbMemberRemove(lvTarget As ListView)

        If intMemberKey = 0 Then
            ShowMsg("삭제할 고객을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("선택한 고객을 삭제하시겠습니까? 삭제된 데이터는 복구할 수 없습니다." & vbCrLf &
                   "(마지막 확인 질문입니다.)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        ' The test-member guard runs after the confirmation, so the user answers the prompt before
        ' being told this member cannot be removed.
        If VARS.VARS_LOGIN_TEST_MODE_TF AndAlso intMemberKey = 1 Then
            ShowMsg("선택한 테스트용 회원 정보는 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            If fnMemberRemove(intMemberKey) Then

                ' Reads MemberName from lvTarget.SelectedItems(0). The log entry therefore needs
                ' that list to still have a selected item after the delete.
                fnAddWorking(WORK_DELETE, "회원 삭제(" & RcCode.fnCtype(lvTarget.SelectedItems(0).Tag).fnCodeRow("MemberName") & ")", 0)
                ' Both selection keys are zeroed before the reload, so follow-up actions demand a
                ' fresh selection instead of pointing at the deleted member.
                intMemberKey = 0
                intMemberDataKey = 0
                update_list()

            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)

        End Try

    End Sub

    Private Sub btnProgramModify_Click(sender As Object, e As EventArgs) Handles btnProgramModify.Click

        sbMemberProgramModify()

    End Sub

    Private Sub lvProgramMember_DoubleClick(sender As Object, e As EventArgs) Handles lvProgramMember.DoubleClick

        sbMemberProgramModify()

    End Sub

    ''' <summary>
    ''' Requires a selected program (intMemberDataKey). It passes the member key too, so the helper
    ''' receives both keys.
    ''' </summary>
    Private Sub sbMemberProgramModify()

        If intMemberDataKey = 0 Then
            ShowMsg("수정할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If fnMemberProgramModify(intMemberKey, intMemberDataKey) Then
            update_list()
        End If

    End Sub

    Private Sub btnProgramRemove_Click(sender As Object, e As EventArgs) Handles btnProgramRemove.Click

        ' Program removal follows the same pattern as member removal: a selection check, then a
        ' last-chance Yes/No prompt, then the delete.
        If intMemberDataKey = 0 Then
            ShowMsg("삭제할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("선택한 프로그램을 삭제하시겠습니까?" & vbCrLf &
                   "(마지막 확인 질문입니다.)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        If fnMemberProgramRemove(intMemberDataKey) Then
            ' The program key is cleared before logging. The log entry is tied to intMemberKey,
            ' which stays set, so the owning member remains selected.
            intMemberDataKey = 0
            fnAddWorking(WORK_DELETE, "회원 프로그램 삭제", intMemberKey)
            update_list()
        End If

    End Sub

    Private Sub btnProgramSms_Click(sender As Object, e As EventArgs) Handles btnProgramSms.Click
        fnMemberSmsSend(ParentForm, lvProgramMember, False)
    End Sub

    Private Sub btnProgramExcel_Click(sender As Object, e As EventArgs) Handles btnProgramExcel.Click
        ' Exports the program-member list with the code page taken from
        ' My.Settings.CONFIG_EXCEL_CODEPAGE, then logs the export as a run action.
        RcExcel.fnExcelOutput(lvProgramMember, "회원현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        fnAddWorking(WORK_RUN, "회원 현황 엑셀 변환", 0)
    End Sub

    Private Sub btnProgramPrint_Click(sender As Object, e As EventArgs) Handles btnProgramPrint.Click
        ' The third argument is the row count followed by "명", for example "12명" for 12 rows. The
        ' list itself and the company title from VARS are passed along to RcPrint.
        Dim print As New RcPrint("프로그램별 회원 현황",
                                 "",
                                 lvProgramMember.Items.Count & "명",
                                 True,
                                 VARS.VARS_LOGIN_COMPANY_TITLE,
                                 lvProgramMember,
                                 20)
        print.sbPrintDocument()
    End Sub

    Private Sub btnSecedeRefresh_Click(sender As Object, e As EventArgs) Handles btnSecedeRefresh.Click
        ' Same pattern as the member tab: Refresh clears this tab's keyword before reloading.
        txtMemberSearch1.Text = ""
        update_list()
    End Sub

    Private Sub txtMemberSearch1_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearch1.KeyEnter
        update_list()
    End Sub

    Private Sub btnMemberSearch1_Click(sender As Object, e As EventArgs) Handles btnMemberSearch1.Click
        update_list()
    End Sub

    Private Sub btnSecedeMemberModify_Click(sender As Object, e As EventArgs) Handles btnSecedeMemberModify.Click
        sbMemberModify()
    End Sub

    Private Sub btnSecedeMemberRemove_Click(sender As Object, e As EventArgs) Handles btnSecedeMemberRemove.Click
        ' Removal from the expiring-member tab names the member from lvMemberSecede's selection.
        sbMemberRemove(lvMemberSecede)
    End Sub

    Private Sub btnProgramAdd_Click(sender As Object, e As EventArgs) Handles btnProgramAdd.Click

        ' Adds a program or payment for the selected member and reloads only on success.
        If fnMemberProgramAdd(intMemberKey) Then
            update_list()
        End If

    End Sub

    Private Sub btnPaymentAdd_Click(sender As Object, e As EventArgs) Handles btnPaymentAdd.Click

        If fnMemberPaymentAdd(intMemberKey) Then
            update_list()
        End If

    End Sub

    Private Sub btnSecedeSms_Click(sender As Object, e As EventArgs) Handles btnSecedeSms.Click
        fnMemberSmsSend(ParentForm, lvMemberSecede, False)
    End Sub

    Private Sub btnSecedeExcel_Click(sender As Object, e As EventArgs) Handles btnSecedeExcel.Click
        ' The expiring-member export and print mirror the program-member ones, but use
        ' lvMemberSecede and their own titles.
        RcExcel.fnExcelOutput(lvMemberSecede, "만기예정회원", My.Settings.CONFIG_EXCEL_CODEPAGE)
        fnAddWorking(WORK_RUN, "만기 예정 회원 엑셀 변환", 0)
    End Sub

    Private Sub btnSecedePrint_Click(sender As Object, e As EventArgs) Handles btnSecedePrint.Click

        Dim print As New RcPrint("만기예정회원",
                                 "",
                                 lvMemberSecede.Items.Count & "명",
                                 True,
                                 VARS.VARS_LOGIN_COMPANY_TITLE,
                                 lvMemberSecede,
                                 20)
        print.sbPrintDocument()

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' On this tab both the keyword and strIndexKey are reset before update_list. Enter and the
        ' search button reset only strIndexKey.
        txtMemberSearch.Text = ""
        strIndexKey = ""
        update_list()
    End Sub

    Private Sub txtMemberSearch_KeyEnter(sender As Object, e As EventArgs) Handles txtMemberSearch.KeyEnter
        strIndexKey = ""
        update_list()
    End Sub

    Private Sub btnMemberSearch_Click(sender As Object, e As EventArgs) Handles btnMemberSearch.Click
        strIndexKey = ""
        update_list()
    End Sub

    ''' <summary>
    ''' Bulk-assigns one product to every checked member in lvMember. At least two members must be
    ''' checked, and a single member goes through btnProgramAdd instead.
    ''' </summary>
    Private Sub btnProgramAddAll_Click(sender As Object, e As EventArgs) Handles btnProgramAddAll.Click

        If lvMember.CheckedItems.Count < 2 Then
            ShowMsg("프로그램 일괄 등록 대상 회원을 최소 2명이상 체크하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            '회원정보

            Dim addForm As New frmMemberProgramAdd
            If addForm.ShowDialog = DialogResult.OK Then

                '상품선택
                Dim intProductKey As Integer = addForm.fnGetProductKey
                ' This local hides the intMemberKey field, so the bulk loop never changes the
                ' current single-member selection.
                Dim intMemberKey As Integer

                Try
                    Cursor = Cursors.WaitCursor

                    For Each lvData As ListViewItem In lvMember.CheckedItems

                        intMemberKey = RcCode.fnCtype(lvData.Tag).fnCode("MemberKey")

                        ' Rows whose Tag yields a key of 0 or less are skipped and stay checked.
                        If intMemberKey > 0 Then

                            ' ProgramKey 0 is passed for a new program. Start and end dates both
                            ' take dtpStartDate, with RemainCount 0 and UnlimitTF False.
                            fnGetServerReqScalar("CS_MEMBER_PROGRAM_INSERT",
                                                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                 New SqlParameter("@ProgramKey", 0),
                                                 New SqlParameter("@MemberKey", intMemberKey),
                                                 New SqlParameter("@ProductKey", intProductKey),
                                                 New SqlParameter("@ProductStatus", "진행"),
                                                 New SqlParameter("@StartDate", addForm.dtpStartDate.Value),
                                                 New SqlParameter("@EndDate", addForm.dtpStartDate.Value),
                                                 New SqlParameter("@RemainCount", 0),
                                                 New SqlParameter("@UnlimitTF", False),
                                                 New SqlParameter("@EtcMemo", ""),
                                                 New SqlParameter("@SmsProductName", addForm.txtProgramName.Text),
                                                 New SqlParameter("@SmsSendTF", addForm.chkSmsTF.Checked))

                            ' Each member is unchecked right after its insert. If a later insert
                            ' throws, only the members not yet processed remain checked.
                            lvData.Checked = False

                        End If

                    Next

                    ' The log entry is written only if the whole loop finishes without an
                    ' exception.
                    fnAddWorking(WORK_RUN, "회원 프로그램 일괄 등록", 0)

                Catch ex As Exception
                    fnErrorReport(Text, ex)

                Finally
                    Cursor = Cursors.Default

                End Try


                ' The list reloads whether or not the loop failed, so partial inserts show up.
                update_list()

            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Applies one set of field changes to every checked member in lvMember, with at least two
    ''' checked. Each value is sent with its ...TF flag, taken from the check box beside that field
    ''' in frmMemberModifyAll.
    ''' </summary>
    Private Sub btnMemberModifyAll_Click(sender As Object, e As EventArgs) Handles btnMemberModifyAll.Click

        If lvMember.CheckedItems.Count < 2 Then
            ShowMsg("일괄 수정 대상 회원을 최소 2명이상 체크하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            '회원정보

            Dim modifyForm As New frmMemberModifyAll
            If modifyForm.ShowDialog = DialogResult.OK Then

                Try

                    For Each lvData As ListViewItem In lvMember.CheckedItems

                        ' MemberKey is read through fnCodeRow and CInt here, unlike the bulk add,
                        ' which uses fnCode and filters out keys of 0 or less.
                        Dim intMemberKey As Integer = CInt(RcCode.fnCtype(lvData.Tag).fnCodeRow("MemberKey"))

                        fnGetServerReqScalar("CS_MEMBER_UPDATE_ALL",
                                             New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                             New SqlParameter("@MemberKey", intMemberKey),
                            New SqlParameter("@MemberGroupTF", modifyForm.chkMemberGroupTF.Checked),
                            New SqlParameter("@MemberGroupKey", CInt(RcCode.fnGetComboValue(modifyForm.cboMemberGroup))),
                            New SqlParameter("@UserNameTF", modifyForm.chkUserNameTF.Checked),
                            New SqlParameter("@UserName", modifyForm.cboUserName.Text),
                            New SqlParameter("@GenderTF", modifyForm.chkGenderTF.Checked),
                            New SqlParameter("@Gender", modifyForm.rsGender.Checked),
                            New SqlParameter("@AgeRangeTF", modifyForm.chkAgeRangeTF.Checked),
                            New SqlParameter("@AgeRange", CInt(RcCode.fnGetComboValue(modifyForm.cboAgeRange))),
                            New SqlParameter("@NickNameTF", modifyForm.chkNickNameTF.Checked),
                            New SqlParameter("@NickName", modifyForm.txtNickName.Text),
                            New SqlParameter("@RegReasonTF", modifyForm.chkRegReasonTF.Checked),
                            New SqlParameter("@RegReasonKey", CInt(RcCode.fnGetComboValue(modifyForm.cboRegReason))),
                            New SqlParameter("@AdverChannelTF", modifyForm.chkAdverChannelTF.Checked),
                            New SqlParameter("@AdverChannelKey", CInt(RcCode.fnGetComboValue(modifyForm.cboAdverChannel))),
                            New SqlParameter("@JobNameTF", modifyForm.chkJobNameTF.Checked),
                            New SqlParameter("@JobName", modifyForm.txtJobName.Text),
                            New SqlParameter("@CompanyTitleTF", modifyForm.chkCompanyTitleTF.Checked),
                            New SqlParameter("@CompanyTitle", modifyForm.txtCompanyTitle.Text),
                            New SqlParameter("@JobPartTF", modifyForm.chkJobPartTF.Checked),
                            New SqlParameter("@JobPart", modifyForm.txtJobPart.Text),
                            New SqlParameter("@BodyCheckDayTF", modifyForm.chkBodyCheckDayTF.Checked),
                            New SqlParameter("@BodyCheckDay", modifyForm.dtpBodyCheckDay.Value),
                            New SqlParameter("@RegDateTF", modifyForm.chkRegDateTF.Checked),
                            New SqlParameter("@RegDate", modifyForm.dtpRegDate.Value),
                            New SqlParameter("@EtcInfo1TF", modifyForm.chkEtcInfo1TF.Checked),
                            New SqlParameter("@EtcInfo1", modifyForm.txtEtcInfo1.Text),
                            New SqlParameter("@EtcInfo2TF", modifyForm.chkEtcInfo2TF.Checked),
                            New SqlParameter("@EtcInfo2", modifyForm.txtEtcInfo2.Text))

                        ' Members are unchecked one by one as they are updated, so after a failure
                        ' the still-checked rows are the ones left to retry.
                        lvData.Checked = False

                    Next

                Catch ex As Exception
                    fnErrorReport(Text, ex)

                End Try

                ' Unlike the bulk add, the log entry and reload here run even after the inner
                ' Catch has reported a failure partway through.
                fnAddWorking(WORK_RUN, "회원 정보 일괄 수정", 0)
                update_list()

            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)

        End Try

    End Sub

End Class
