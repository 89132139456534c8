' Shows lockers in two tabs. The first tab builds a grid of ucLockerItem tiles, one for each
' locker number in each locker group's range, and then marks the tiles a member currently holds.
' The second tab fills lvLocker with member locker rows on BackgroundWorker1 while a progress
' panel is shown. update_list is the entry point for every reload, and it does nothing until Load
' has finished. The current selection lives in intMemberKey, intMemberDataKey and
' strSelectedLocker. The tile and list selection handlers set these fields, and the add, modify,
' refund and popup actions read them.
Imports RiverControl

Public Class ucLockerList
    ''' <summary>
    ''' Member key of the current tile or list selection. 0 means none, and the member popups
    ''' receive it as it is.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' MemberLockerKey of the current selection. Modify and refund refuse to run while it is 0.
    ''' </summary>
    Dim intMemberDataKey As Integer = 0
    ''' <summary>
    ''' Name of the selected tile in pnlLocker, in the form LockerKey_Number (e.g. "3_12"). It is
    ''' empty when no tile is selected.
    ''' </summary>
    Dim strSelectedLocker As String = ""

    ''' <summary>
    ''' Stays False until Load has filled the combos, so update_list ignores any call raised
    ''' earlier, such as a tab change during initialization.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Set when a reload is requested while the worker is busy. RunWorkerCompleted clears it and
    ''' runs update_list once more, so several requests made during one load collapse into a single
    ''' reload.
    ''' </summary>
    Dim RELOAD_PENDING_TF As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' Double buffering, with all painting done in WM_PAINT, reduces flicker while many locker
        ' tiles are added or resized.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    Private Sub ucLockerList_Load(sender As Object, e As EventArgs) Handles Me.Load
        FUNC_COMBO.fnSetAutoComboLocker(cboLocker, "")
        FUNC_COMBO.fnSetAutoComboLocker(cboLocker2, "사물함 구분")

        ' Use filter for the icon tab. It starts on its first entry.
        cboUseTF.Items.Add(New RcCode("사용 구분", "-1"))
        cboUseTF.Items.Add(New RcCode("사용중", "1"))
        cboUseTF.Items.Add(New RcCode("미사용", "0"))
        cboUseTF.SelectedIndex = 0

        ' Use filter for the list tab. It starts on index 1, the in-use entry, whose code is sent
        ' as @UseTF.
        cboUseTF2.Items.Add(New RcCode("사용 구분", "-1"))
        cboUseTF2.Items.Add(New RcCode("사용중", "1"))
        cboUseTF2.Items.Add(New RcCode("미사용", "0"))
        cboUseTF2.SelectedIndex = 1

        ' Each action button follows a global permission flag that is read once, at load.
        btnLockerSms.Enabled = VARS_SMS_TF
        btnLockerExcel.Enabled = VARS_EXCEL_TF
        btnLockerPrint.Enabled = VARS_PRINT_TF

        ' Must be set before the first update_list, which would otherwise do nothing.
        FORM_LOAD_COMPLETE_TF = True

        update_list()
    End Sub

    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = True Then
            ' While a load is running, a new request asks the worker to cancel and marks a reload,
            ' which starts when the running load completes.
            If BackgroundWorker1.IsBusy = True Then
                RELOAD_PENDING_TF = True
                BackgroundWorker1.CancelAsync()
            Else
                ' The icon tab is rebuilt right here on the UI thread. Only the list tab goes
                ' through the worker and its progress panel.
                If TabControl1.SelectedTab.Name = TabPage1.Name Then
                    UpdateList_LockerIcon()
                Else
                    ' Reset to 0% before starting, so a percentage left from the previous run is
                    ' not shown.
                    ProgressBar1.Value = 0
                    txtRate.Text = "0%"
                    pnlProgress.Visible = True
                    pnlProgress.BringToFront()
                    BackgroundWorker1.RunWorkerAsync()
                End If
            End If
        End If
    End Sub


    '#### Background 작업
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Branches on the tab selected when the work starts; update_list only sends the list
            ' tab here.
            Select Case TabControl1.SelectedTab.Name
                Case TabPage1.Name
                    UpdateList_LockerIcon()
                Case TabPage2.Name
                    UpdateList_LockerList()
            End Select
        Catch ex As System.Exception
            ' The exception is reported here, so the worker ends normally and RunWorkerCompleted
            ' still hides the progress panel.
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs whether the load finished, failed or was cancelled. The pending flag is cleared
        ' before update_list, so the new run can set it again.
        pnlProgress.Visible = False
        If RELOAD_PENDING_TF = True Then
            RELOAD_PENDING_TF = False
            update_list()
        End If
    End Sub
    '#### Background 작업

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Keys left from the other tab's selection are cleared, so the actions cannot work on a
        ' row that is no longer shown.
        intMemberKey = 0
        intMemberDataKey = 0
        update_list()
    End Sub


    Private Sub UpdateList_LockerIcon()
        Try
            ' 커서 변경 => WaitCursor
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOCKER_SELECT", { _
                                                    New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                    New System.Data.SqlClient.SqlParameter("@LockerKey", RcCode.fnGetComboValue(cboLocker))
                                                        })
            Dim RowData As DataRow


            Dim intTabIndex1 As Integer
            Dim pnlLockerItem As ucLockerItem


            ' Hiding the panel during the rebuild avoids a repaint for each added tile. Finally
            ' shows it again even after an error.
            pnlLocker.Visible = False
            ' Loops backward because disposing a child removes it from Controls, which would shift
            ' the later indexes. Handlers are detached first, so disposed tiles no longer reach
            ' LockerSelected.
            For intOld As Integer = pnlLocker.Controls.Count - 1 To 0 Step -1
                Dim ctlOld As Control = pnlLocker.Controls(intOld)
                If TypeOf ctlOld Is ucLockerItem Then
                    Dim itmOld As ucLockerItem = CType(ctlOld, ucLockerItem)
                    RemoveHandler itmOld.LockerSelected, AddressOf LockerSelected
                End If
                ctlOld.Dispose()
            Next
            pnlLocker.Controls.Clear()

            ' The selection is cleared because the tile it named has just been disposed, and a
            ' Find on that name would fail.
            strSelectedLocker = ""
            intMemberKey = 0
            intMemberDataKey = 0
            btnLockerModifyIcon.Enabled = False
            btnLockerRefundIcon.Enabled = False

            Dim intLockerNumber = 0
            intTabIndex1 = 0

            If dt.Rows.Count > 0 Then
                For Each RowData In dt.Rows
                    '#### 전체 사물함 나타내기
                    For intLockerNumber = RowData("StartNumber") To RowData("EndNumber")
                        pnlLockerItem = New ucLockerItem()
                        ' This name is the lookup key for the second pass, LockerSelected and
                        ' btnLockerAdd. LockerKey 3 with number 12 gives "3_12".
                        pnlLockerItem.Name = RowData("LockerKey") & "_" & intLockerNumber
                        pnlLockerItem.BackColor = Color.FromKnownColor(KnownColor.Transparent)
                        pnlLockerItem.Size = New Size(160, 80)
                        pnlLockerItem.fnSetLockerName(RowData("LockerKey"), RowData("LockerName"), intLockerNumber)
                        pnlLockerItem.TabIndex = intTabIndex1

                        AddHandler pnlLockerItem.LockerSelected, AddressOf LockerSelected

                        ' Key 0 shows every tile here, and the second pass then hides the held
                        ' ones, leaving only free lockers. Key 1 does the reverse. Any other key
                        ' leaves every tile visible.
                        Select Case cboUseTF.fnGetSelectedKey
                            Case 0
                                pnlLockerItem.Visible = True
                            Case 1
                                pnlLockerItem.Visible = False
                        End Select

                        pnlLocker.Controls.Add(pnlLockerItem)

                        intTabIndex1 += 1
                    Next
                    '#### 전체 사물함 나타내기
                Next
            End If

            '#### 사용중인 사물함 가져오기
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT", { _
                                                    New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                    New System.Data.SqlClient.SqlParameter("@UseTF", 1),
                                                    New System.Data.SqlClient.SqlParameter("@LockerKey", RcCode.fnGetComboValue(cboLocker))
                                                        })
            If dt.Rows.Count > 0 Then
                For Each RowData In dt.Rows
                    ' Finds the tile by the same LockerKey_Number name. If no tile matches,
                    ' indexing (0) throws, and the Catch reports it and leaves the later rows
                    ' unmarked.
                    pnlLockerItem = CType(pnlLocker.Controls.Find(RowData("LockerKey") & "_" & RowData("LockerNumber"), False)(0), ucLockerItem)
                    pnlLockerItem.fnSetMemberInfo(RowData("MemberKey"), RowData("MemberLockerKey"), RowData("MemberName"), "~" & RcUserLib.fnFormatDate(RowData("EndDate")))

                    Select Case cboUseTF.fnGetSelectedKey
                        Case 0
                            pnlLockerItem.Visible = False
                        Case 1
                            pnlLockerItem.Visible = True
                    End Select
                Next
            End If

        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            pnlLocker.Visible = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Runs on BackgroundWorker1. It queries member lockers filtered by use state, locker group and
    ''' keyword, adds one lvLocker row per result, and reports progress after each row.
    ''' </summary>
    Private Sub UpdateList_LockerList()
        Try
            ' 커서 변경 => WaitCursor
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT", { _
                                                    New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                    New System.Data.SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                    New System.Data.SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                    New System.Data.SqlClient.SqlParameter("@UseTF", RcCode.fnGetComboValue(cboUseTF2)),
                                                        New System.Data.SqlClient.SqlParameter("@LockerKey", RcCode.fnGetComboValue(cboLocker2)),
                                                        New System.Data.SqlClient.SqlParameter("@SearchKeyword", txtLockerListKeyword.Text)
                                                        })
            Dim RowData As DataRow

            ' BeginUpdate suspends redrawing while rows are added. The matching EndUpdate is in
            ' Finally, so the list is redrawn even after an error.
            lvLocker.BeginUpdate()
            lvLocker.Items.Clear()

            Dim intLockerRows As Integer
            Dim intRowCount As Integer
            intLockerRows = 0
            intRowCount = 0
            If dt.Rows.Count > 0 Then
                For Each RowData In dt.Rows
                    intRowCount += 1
                    ' The percentage is floored: with 3 rows the reports are 33, 66 and 100.
                    BackgroundWorker1.ReportProgress(Math.Floor(intRowCount / dt.Rows.Count * 100))

                    Dim UserData = lvLocker.Items.Add("", 0)
                    ' Needed so that the ForeColor set on single subitems below takes effect
                    ' instead of the row's color.
                    UserData.UseItemStyleForSubItems = False
                    ' The whole DataRow is kept in the Tag. lvLocker_SelectedIndexChanged reads
                    ' MemberKey and MemberLockerKey back from it.
                    UserData.Tag = New RcCode("", RowData)

                    UserData.Text = RowData("MemberNo").ToString
                    UserData.SubItems.Add(RowData("MemberName").ToString)
                    UserData.SubItems.Add(RowData("NickName").ToString)
                    UserData.SubItems.Add(RcUserLib.fnFormatPhoneNumber(RowData("Mobile").ToString))
                    UserData.SubItems.Add(RowData("LockerName").ToString)
                    UserData.SubItems.Add(RowData("LockerNumber").ToString)
                    UserData.SubItems.Add(RcUserLib.fnFormatComma(RowData("LockerPrice").ToString))
                    UserData.SubItems.Add(RcUserLib.fnFormatComma(RowData("LockerDeposit").ToString))
                    UserData.SubItems.Add(RowData("LockerPassword").ToString)

                    If RowData("UseTF") Then
                        UserData.SubItems.Add("○").ForeColor = Color.MediumSeaGreen

                        UserData.SubItems.Add(RcUserLib.fnFormatDate(CDate(RowData("EndDate"))))
                        ' Both dates are cut to their date part through a string round trip, so
                        ' the count is in whole calendar days. Abs makes it positive either way:
                        ' an end date three days ahead or three days back both give 3.
                        intLockerRows = Math.Abs(DateDiff(DateInterval.Day, CDate(CDate(RowData("EndDate")).ToString("yyyy-MM-dd")), CDate(Now.ToString("yyyy-MM-dd"))))

                        ' This test uses the full end time, not the date part, so a locker ending
                        ' later today counts as remaining with 0 days.
                        If RowData("EndDate") > Now Then
                            UserData.SubItems.Add("~" & RcUserLib.fnFormatDate(CDate(RowData("EndDate")))).ForeColor = Color.MediumSeaGreen
                            UserData.SubItems.Add(intLockerRows & "일 남음")
                        Else
                            UserData.SubItems.Add("~" & RcUserLib.fnFormatDate(CDate(RowData("EndDate")))).ForeColor = Color.OrangeRed
                            UserData.SubItems.Add(intLockerRows & "일 지남")
                        End If
                    Else
                        ' Rows for unused lockers get two blank cells in place of the date
                        ' columns.
                        UserData.SubItems.Add("×").ForeColor = Color.OrangeRed

                        UserData.SubItems.Add("")
                        UserData.SubItems.Add("")
                    End If
                    UserData = Nothing
                Next
            End If

        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvLocker.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub btnIconRefresh_Click(sender As Object, e As EventArgs) Handles btnIconRefresh.Click
        update_list()
    End Sub

    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopup.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupList_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupList.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnLockerAdd_Click(sender As Object, e As EventArgs) Handles btnLockerAdd.Click
        ' Only a tile selection makes adding possible, and LockerSelected enables btnLockerAdd
        ' only for tiles without a member.
        If strSelectedLocker.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("등록할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            If strSelectedLocker.Length > 0 Then
                Dim pnlLockerItem As ucLockerItem
                pnlLockerItem = CType(pnlLocker.Controls.Find(strSelectedLocker, False)(0), ucLockerItem)

                ' The dialog gets the tile's locker key and number. The view reloads only when the
                ' dialog returns OK.
                Dim fmLockerAdd = New frmLockerAddForMemberSelect(pnlLockerItem.fnGetLockerKey, pnlLockerItem.fnGetLockerNo)
                If fmLockerAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    update_list()
                End If
            End If
        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnLockerModifyIcon_Click(sender As Object, e As EventArgs) Handles btnLockerModifyIcon.Click
        sbModifyLocker()
    End Sub

    Private Sub btnLockerRefundDirect_Click(sender As Object, e As EventArgs) Handles btnLockerRefundIcon.Click
        sbLockerRefund()
    End Sub

    Private Sub sbLockerRefund()
        ' intMemberDataKey is set by either a tile or a list selection, so refund works from both
        ' tabs.
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("반납할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Any answer other than No goes ahead.
        If FUNC_MSGBOX.ShowMsg("선택한 사물함을 반납하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
            ' The work log entry and the reload happen only when the refund call reports success.
            If FUNC_LOCKER.fnMemberLockerRefund(intMemberDataKey) = True Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 사물함 반납", intMemberKey)
                update_list()
            End If
        End If
    End Sub

    Private Sub txtLockerListKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtLockerListKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnLockerListKeyword_Click(sender As Object, e As EventArgs) Handles btnLockerListKeyword.Click
        update_list()
    End Sub

    Private Sub btnLockerRefresh_Click(sender As Object, e As EventArgs) Handles btnLockerRefresh.Click
        update_list()
    End Sub

    Private Sub btnLockerModify_Click(sender As Object, e As EventArgs) Handles btnLockerModify.Click
        sbModifyLocker()
    End Sub

    Private Sub lvLocker_DoubleClick(sender As Object, e As EventArgs) Handles lvLocker.DoubleClick
        sbModifyLocker()
    End Sub

    Private Sub sbModifyLocker()
        ' Same guard as refund. The dialog gets both the member key and the member locker key, and
        ' the view reloads only on OK.
        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim fm As New frmMemberLockerModify(intMemberKey, intMemberDataKey)
        If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            update_list()
        End If
    End Sub

    Private Sub btnLockerRefund_Click(sender As Object, e As EventArgs) Handles btnLockerRefund.Click
        sbLockerRefund()
    End Sub

    Private Sub btnLockerSms_Click(sender As Object, e As EventArgs) Handles btnLockerSms.Click
        ' The SMS form receives the whole list view as filled by the last list-tab load.
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvLocker, False)
    End Sub

    Private Sub btnLockerExcel_Click(sender As Object, e As EventArgs) Handles btnLockerExcel.Click
        ' Exports lvLocker using the codepage from settings. The work log entry uses member key 0
        ' because it concerns no single member.
        RcExcel.fnExcelOutput(lvLocker, "" & "사물함현황", My.Settings.CONFIG_EXCEL_CODEPAGE)

        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "사물함 현황 엑셀 변환", 0)
    End Sub

    Private Sub btnLockerPrint_Click(sender As Object, e As EventArgs) Handles btnLockerPrint.Click
        ' The print header uses the locker group text from cboLocker2 and the row count followed
        ' by 명.
        Dim objPrint As New RcPrintV2(lvLocker, "" & "사물함현황", cboLocker2.fnGetSelectedText, "", "", lvLocker.Items.Count & "명", VARS_LOGIN_COMPANY_TITLE, True)

        objPrint.sbPrintDocument()
    End Sub

    Private Sub pnlLocker_MouseEnter(sender As Object, e As EventArgs) Handles pnlLocker.MouseEnter
        ' Giving the panel focus on hover lets the mouse wheel scroll the tile grid without a
        ' click first.
        pnlLocker.Focus()
    End Sub

    Private Sub lvLocker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLocker.SelectedIndexChanged
        ' With no row selected, both keys are cleared, so modify and refund refuse to run.
        If lvLocker.SelectedItems.Count = 0 Then
            intMemberKey = 0
            intMemberDataKey = 0

            Exit Sub
        End If

        Try
            '#### 회원 ID 가져오기
            intMemberKey = RcCode.fnCtype(lvLocker.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            intMemberDataKey = RcCode.fnCtype(lvLocker.SelectedItems(0).Tag).fnCodeRow("MemberLockerKey")
            '#### 회원 ID 가져오기
        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles each tile's LockerSelected event and receives the tile's name. It unmarks the
    ''' previous tile, marks the new one, and sets the keys and buttons by whether the tile is held
    ''' by a member. An empty name only unmarks the previous tile and leaves strSelectedLocker and
    ''' the keys unchanged.
    ''' </summary>
    Private Sub LockerSelected(LockerName As String)
        Dim pnlLockerItem As ucLockerItem
        If strSelectedLocker.Length > 0 Then
            pnlLockerItem = CType(pnlLocker.Controls.Find(strSelectedLocker, False)(0), ucLockerItem)
            pnlLockerItem.fnSetSelectTF(False)
        End If

        If LockerName.Length > 0 Then
            pnlLockerItem = CType(pnlLocker.Controls.Find(LockerName, False)(0), ucLockerItem)
            pnlLockerItem.fnSetSelectTF(True)

            ' A held tile gives its member keys and allows modify and refund. A free tile clears
            ' the keys and allows only add.
            If pnlLockerItem.fnGetUseTF = True Then
                intMemberKey = pnlLockerItem.fnGetMemberKey()
                intMemberDataKey = pnlLockerItem.fnGetMemberLockerKey()

                btnLockerAdd.Enabled = False

                btnLockerModifyIcon.Enabled = True
                btnLockerRefundIcon.Enabled = True
            Else
                intMemberKey = 0
                intMemberDataKey = 0

                btnLockerAdd.Enabled = True

                btnLockerModifyIcon.Enabled = False
                btnLockerRefundIcon.Enabled = False
            End If

            ' Saved last, so the next call can unmark this tile.
            strSelectedLocker = LockerName
        End If
    End Sub
End Class
