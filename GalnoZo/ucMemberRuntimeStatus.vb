' Shows the members who are attending right now in two views, a detail list and a grid of photo
' tiles, and lets the operator act on one selected member. A refresh runs the attendance query on
' a BackgroundWorker, which fills the list view and reports progress. The completion handler then
' rebuilds the tile panel from the same DataTable on the UI thread. Selecting a member in either
' view sets one shared member key that the action buttons pass on, and the actions that change
' data start another refresh. Nothing loads until the Load event has run.
Imports System.Data.SqlClient
Imports RiverControl

Public Class ucMemberRuntimeStatus
    ''' <summary>
    ''' Result of the last query. The worker writes it and UpdateListPanel reads it after the worker
    ''' finishes, so the tiles are built from the same rows as the list view.
    ''' </summary>
    Private dtMember As DataTable

    ''' <summary>
    ''' Key of the selected member, set by a tile click or by the list view and passed on by the
    ''' action buttons. It stays 0 until something is selected.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' The tile that is highlighted now, kept so the next selection can clear its highlight.
    ''' </summary>
    Dim selectMember As ucMemberItemRunTime
    ''' <summary>
    ''' Keeps update_list from starting a load before the control's Load event has run.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Set when a refresh arrives while a load is running. The completion handler clears it and
    ''' starts one more load.
    ''' </summary>
    Private blnReloadPending As Boolean = False


    Private Sub ucMemberRuntimeStatus_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The flag must be set before update_list is called, because update_list exits while the
        ' flag is False.
        FORM_LOAD_COMPLETE_TF = True

        Call update_list()
    End Sub
    Public Sub fnCallRefresh()
        Call update_list()
    End Sub
    ''' <summary>
    ''' 회원 현황 표시
    ''' </summary>
    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = False Then
            Exit Sub
        End If

        ' A refresh asked for while a load is running requests cancellation and returns. A second
        ' load is queued and starts once the running one has finished.
        If BackgroundWorker1.IsBusy Then
            blnReloadPending = True
            BackgroundWorker1.CancelAsync()
            Exit Sub
        End If

        ' The progress counters start from zero so that the percentage computed for each row in
        ' UpdateListMember begins again.
        intWork = 0
        intWorkRate = 0

        txtRate.Text = "0"
        ' Shows the progress overlay above the tiles. The completion handler hides it again.
        pnlProgress.Visible = True
        pnlProgress.BringToFront()

        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Call UpdateListMember()

    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' This runs on the UI thread. The bar's value is also read by the reporting test in
        ' UpdateListMember.
        ProgressBar1.Value = e.ProgressPercentage

        txtRate.Text = ProgressBar1.Value.ToString
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pnlProgress.Visible = False

        ' The tiles are built here, after the worker has finished filling dtMember.
        Call UpdateListPanel()

        ' This is checked only after the panel is rebuilt, so a queued refresh starts once the
        ' previous result is on screen.
        If blnReloadPending Then
            blnReloadPending = False
            Call update_list()
        End If
    End Sub

    Private Sub UpdateListMember()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Fetches the attending members for the logged-in user.
            dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_NOWING_LIST",
                                                  New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            If dtMember.Rows.Count > 0 Then
                For Each rowMember As DataRow In dtMember.Rows
                    intWork += 1
                    ' The percentage of rows done so far. For example, row 3 of 12 gives 3 / 12 *
                    ' 100 = 25.
                    intWorkRate = CSng((intWork / dtMember.Rows.Count) * 100)

                    ' Progress is reported on the last row, and on any row whose whole-number
                    ' percentage differs from the bar. With 200 rows each row adds 0.5, so about
                    ' every second row reports, and the final row sends 100.
                    If intWork = dtMember.Rows.Count Or Math.Floor(intWorkRate) <> ProgressBar1.Value Then
                        Me.BackgroundWorker1.ReportProgress(intWorkRate)
                    End If

                    ' The image index follows gender: 1 gives 10, 0 gives 9, and any other value
                    ' gives 0.
                    With lvMember.Items.Add("", IIf(rowMember("Gender") = 1, 10, IIf(rowMember("Gender") = 0, 9, 0)))
                        ' Needed so that the colors set on single cells below are shown instead of
                        ' the item's own style.
                        .UseItemStyleForSubItems = False
                        ' The whole source row is kept on the item.
                        .Tag = New RiverControl.RcCode("", rowMember)
                        .Text = rowMember("MemberNo").ToString

                        .SubItems.Add(rowMember("MemberName").ToString)
                        .SubItems.Add(rowMember("NickName").ToString)
                        ' A stored color of 0 means no color, so the group cell keeps the default
                        ' background.
                        If CInt(rowMember("GroupBackColor")) <> 0 Then
                            .SubItems.Add(rowMember("GroupName").ToString).BackColor = Color.FromArgb(CType(rowMember("GroupBackColor"), Integer))
                        Else
                            .SubItems.Add(rowMember("GroupName").ToString)
                        End If

                        ' Gender 1 shows a blue male label, 0 a red female label, and any other
                        ' value a silver unknown label.
                        Select Case CInt(rowMember("Gender"))
                            Case 1
                                .SubItems.Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .SubItems.Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Color.Silver
                        End Select
                        ' An AgeRange of -1 leaves the cell empty. The decade values 0 to 50 each
                        ' get a label, and its green shade gets darker by 30 per step, from 250
                        ' down to 100.
                        Select Case CInt(rowMember("AgeRange"))
                            Case -1
                                .SubItems.Add("")
                            Case 0
                                .SubItems.Add("영유아").ForeColor = Color.FromArgb(0, 250, 50)
                            Case 10
                                .SubItems.Add("10대").ForeColor = Color.FromArgb(0, 220, 50)
                            Case 20
                                .SubItems.Add("20대").ForeColor = Color.FromArgb(0, 190, 50)
                            Case 30
                                .SubItems.Add("30대").ForeColor = Color.FromArgb(0, 160, 50)
                            Case 40
                                .SubItems.Add("40대").ForeColor = Color.FromArgb(0, 130, 50)
                            Case 50
                                .SubItems.Add("50대 이상").ForeColor = Color.FromArgb(0, 100, 50)
                            Case Else

                        End Select
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(rowMember("Mobile").ToString))
                        .SubItems.Add(rowMember("ProductName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(rowMember("StartDate"))))
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(rowMember("EndDate"))))

                        ' A RemainCount of -1 marks an unlimited pass, so a label is shown instead
                        ' of a number.
                        If CInt(rowMember("RemainCount")) = -1 Then
                            .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma(rowMember("RemainCount").ToString))
                        End If

                        '입장
                        .SubItems.Add(CDate(rowMember("AttendDate")).ToString("HH:mm"))

                        '운동시간(분)
                        .SubItems.Add(DateDiff(DateInterval.Minute, CDate(rowMember("AttendDate")), Now) & "분")
                    End With
                Next
            End If

        Catch ex As Exception
            ' The error is reported, not rethrown, so the worker completes normally and the
            ' completion handler still runs.
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This pairs with BeginUpdate even after an error, so the list view starts drawing
            ' again.
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub UpdateListPanel()


        Try
            Dim count As Integer

            Me.Cursor = Cursors.WaitCursor

            Dim newDirection As ucMemberItemRunTime
            ' The panel is hidden while tiles are removed and added, and the Finally block shows
            ' it again.
            pnlMembers.Visible = False
            ' Disposing a child removes it from the collection, so index 0 is always the next
            ' remaining tile until none are left.
            Do While pnlMembers.Controls.Count > 0
                pnlMembers.Controls(0).Dispose()
            Loop
            pnlMembers.Controls.Clear()

            count = 0
            ' The highlighted tile was just disposed, so the reference to it is dropped.
            selectMember = Nothing

            If dtMember.Rows.Count > 0 Then
                For Each rowMember As DataRow In dtMember.Rows
                    newDirection = New ucMemberItemRunTime
                    ' Name and TabIndex follow the row order: Member0, Member1, and so on.
                    newDirection.Name = String.Format("Member{0}", count)
                    newDirection.Size = New Size(320, 240)
                    newDirection.TabIndex = count

                    newDirection.fnSetMember(rowMember("MemberKey"), rowMember("PhotoTF"), rowMember("PhotoRegDate"))

                    newDirection.fnSetMemberInfo(rowMember("MemberNo"),
                                                 rowMember("MemberName"),
                                                 rowMember("ProductName"),
                                                 rowMember("AttendDate"))

                    ' Each tile's Selected event goes to MemberSelected.
                    AddHandler newDirection.Selected, AddressOf MemberSelected

                    pnlMembers.Controls.Add(newDirection)

                    count += 1
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMembers.Visible = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Keeps a single tile highlighted. It clears the previous tile, highlights the clicked one,
    ''' and takes the clicked tile's key for the action buttons.
    ''' </summary>
    Private Sub MemberSelected(ByVal sender As ucMemberItemRunTime)
        If selectMember IsNot Nothing Then
            selectMember.fnSetSelectTF(False)
        End If

        sender.fnSetSelectTF(True)
        intMemberKey = sender.fnGetMemberKey

        selectMember = sender
    End Sub

    Private Sub btnIconRefresh_Click(sender As Object, e As EventArgs) Handles btnIconRefresh.Click
        Call update_list()
    End Sub
    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopup.Click
        Call FUNC_MEMBER.fnMemberPopup(Me.ParentForm,
                                       intMemberKey)
    End Sub
    Private Sub btnAttendDirectEnd_Click(sender As Object, e As EventArgs) Handles btnAttendDirectEnd.Click
        ' Any answer other than No goes ahead.
        If ShowMsg("선택한 회원을 바로 퇴장 처리하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> DialogResult.No Then
            Try
                ' Inserts an attendance row for the selected member with type 1 and an empty
                ' result, stamped with the current time. The reload that follows shows the change.
                DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_ATTEND_INSERT", New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@MemberKey", intMemberKey),
                                           New SqlParameter("@AttendType", 1),
                                           New SqlParameter("@AttendResult", ""),
                                           New SqlParameter("@AttendDate", Now))
                Call update_list()

            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    Private Sub btnProgramAdd_Click(sender As Object, e As EventArgs) Handles btnProgramAdd.Click
        ' The list reloads only when the add routine returns True.
        If fnMemberProgramAdd(intMemberKey) Then
            Call update_list()
        End If
    End Sub
    Private Sub btnPaymentAdd_Click(sender As Object, e As EventArgs) Handles btnPaymentAdd.Click
        If fnMemberPaymentAdd(intMemberKey) Then
            Call update_list()
        End If
    End Sub
    Private Sub btnMemberReserve_Click(sender As Object, e As EventArgs) Handles btnMemberReserve.Click
        ' No reload follows a reservation.
        Call fnMemberReserveAdd(intMemberKey)
    End Sub
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged
        ' Reads the key of the selected list row, then shows the same selection on the matching
        ' tile.
        intMemberKey = lvMember.fnSelectKey("MemberKey")

        If selectMember IsNot Nothing Then
            selectMember.fnSetSelectTF(False)
        End If

        ' With a key of 0 or less, the earlier tile stays cleared and no new tile is chosen.
        If intMemberKey > 0 Then
            For Each pnlItem As Control In pnlMembers.Controls
                ' Matches by type name, so only member tiles are cast and compared.
                If pnlItem.GetType.Name.Equals("ucMemberItemRunTime") Then
                    Dim mem As ucMemberItemRunTime = pnlItem

                    If mem.fnGetMemberKey = intMemberKey Then
                        mem.fnSetSelectTF(True)
                        selectMember = pnlItem
                    End If

                    mem = Nothing
                End If
            Next
        End If
    End Sub

End Class
