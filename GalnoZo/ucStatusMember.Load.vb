' Loads member status lists into the tabs of a user control. The Load handler enables the SMS,
' Excel and print buttons from global permission flags, sets the global load-complete flag, then
' requests a load. update_list starts BackgroundWorker1, or queues one rerun if it is busy;
' RunWorkerCompleted then starts that rerun. DoWork chooses a loader by the selected tab's name,
' and a tab change clears the shared member keys and requests a reload. UpdateList_MemberNew fills
' the new-member list for the month set in the date picker.
Partial Public Class ucStatusMember
    Inherits GalnoZo.uc00UserControl

    Public WithEvents Panel15 As System.Windows.Forms.Panel
    Public WithEvents Panel16 As System.Windows.Forms.Panel
    Public WithEvents btnMemberInfoPopupReProgram As RiverControl.RiverButtonTop
    Public WithEvents btnSmsReProgram As RiverControl.RiverButtonTop
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents btnExcelReProgram As RiverControl.RiverButtonTop
    Public WithEvents btnRefreshReProgram As RiverControl.RiverButtonTop
    Public WithEvents btnSecedePrint As RiverControl.RiverButtonTop
    Public WithEvents btnMemberPrint As RiverControl.RiverButtonTop
    Public WithEvents btnPrintReProgram As RiverControl.RiverButtonTop
    Public WithEvents btnPrintReReg As RiverControl.RiverButtonTop
    ''' <summary>
    ''' Holds one queued reload. Several tab changes during a single load collapse into one rerun,
    ''' which loads whichever tab is selected when it starts.
    ''' </summary>
    Private blnReloadPending As Boolean = False

    Private Sub ucStatusMember_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnMemberSms.Enabled = VARS_SMS_TF
        btnSecedeSms.Enabled = VARS_SMS_TF
        btnSmsReProgram.Enabled = VARS_SMS_TF
        btnSmsReReg.Enabled = VARS_SMS_TF

        btnMemberExcel.Enabled = VARS_EXCEL_TF
        btnSecedeExcel.Enabled = VARS_EXCEL_TF
        btnExcelReProgram.Enabled = VARS_EXCEL_TF
        btnExcelReReg.Enabled = VARS_EXCEL_TF
        btnRegReasonExcel.Enabled = VARS_EXCEL_TF
        btnAdverChannelExcel.Enabled = VARS_EXCEL_TF
        btnMonthlyExcel.Enabled = VARS_EXCEL_TF

        btnMemberPrint.Enabled = VARS_PRINT_TF
        btnSecedePrint.Enabled = VARS_PRINT_TF
        btnPrintReProgram.Enabled = VARS_PRINT_TF
        btnPrintReReg.Enabled = VARS_PRINT_TF


        ' update_list does nothing while this flag is False, so it must be set before the call
        ' below or the first load would be skipped.
        FORM_LOAD_COMPLETE_TF = True
        Call update_list()
    End Sub

    Private Sub update_list()
        ' Requests made before the flag is set are dropped, not queued.
        If FORM_LOAD_COMPLETE_TF = True Then
            ' RunWorkerAsync throws if the worker is still running, so a tab change during a load
            ' is queued and starts once that load has finished.
            If Not BackgroundWorker1.IsBusy() Then
                BackgroundWorker1.RunWorkerAsync()
            Else
                blnReloadPending = True
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The flag is cleared before calling update_list so the queued request runs only once.
        If blnReloadPending Then
            blnReloadPending = False
            Call update_list()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Tabs are matched by Name in this order, and the first match wins. A selected tab
            ' that matches none of these branches loads nothing.
            If TabControl1.SelectedTab.Name = TabPage1.Name Then
                Call UpdateList_MemberNew()

            ElseIf TabControl1.SelectedTab.Name = TabPage2.Name Then
                Call UpdateList_MemberSecede()

            ElseIf TabControl1.SelectedTab.Name = tabReProgram.Name Then
                Call UpdateList_MemberReProgram()

            ElseIf TabControl1.SelectedTab.Name = tabReReg.Name Then
                Call UpdateList_MemberReReg()

            ElseIf TabControl1.SelectedTab.Name = TabPage3.Name Then
                Call UpdateList_MemberPie()

            ElseIf TabControl1.SelectedTab.Name = TabPage4.Name Then
                Call UpdateList_MemberMonthly()

            ElseIf TabControl1.SelectedTab.Name = TabPage6.Name Then
                Call UpdateList_RegReason()

            ElseIf TabControl1.SelectedTab.Name = TabPage7.Name Then
                Call UpdateList_AdverChannel()
            End If
        Catch ex As Exception
            ' Exceptions from the tab lookup or from a loader are reported here, so they do not
            ' reach RunWorkerCompleted through e.Error.
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
  
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Both member keys are shared state. They are reset so that a selection from the previous
        ' tab is not carried into the newly loaded list.
        intMemberKey = 0
        intMemberDataKey = 0
        Call update_list()
    End Sub

    Private Sub UpdateList_MemberNew()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Only the year and month of the picker's start date are sent, so a start date in
            ' month 7 sends @RegDateMonth = 7 and the day is ignored. The result goes into the
            ' shared dt field.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_DETAIL",
                                            {New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                             New System.Data.SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                             New System.Data.SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                             New System.Data.SqlClient.SqlParameter("@RegDateYear", CDate(dtpMemberDate.fnGetStartDate).Year),
                                             New System.Data.SqlClient.SqlParameter("@RegDateMonth", CDate(dtpMemberDate.fnGetStartDate).Month)})
            ' This pairs with EndUpdate in Finally, so redrawing resumes even when the query or
            ' the row loop fails.
            lvStatusMemberNew.BeginUpdate()
            lvStatusMemberNew.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The image index comes from Gender: 1 gives 10, 0 gives 9, and any other
                    ' value gives 0. IIf evaluates both branches, so both comparisons always run.
                    With lvStatusMemberNew.Items.Add(
                         "",
                        IIf(dr.Item("Gender") = 1, 10, IIf(dr.Item("Gender") = 0, 9, 0)))
                        ' This must be False, or the per-subitem BackColor and ForeColor set below
                        ' would be ignored.
                        .UseItemStyleForSubItems = False
                        ' The Tag keeps the source DataRow with the item.
                        .Tag = New RiverControl.RcCode("", dr)
                        .Text = dr.Item("MemberNo").ToString
                        .SubItems.Add(dr.Item("MemberName").ToString)
                        .SubItems.Add(dr.Item("NickName").ToString)
                        ' A GroupBackColor of 0 means no colour. A nonzero value is treated as an
                        ' ARGB integer.
                        If CInt(dr.Item("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr.Item("GroupName").ToString).BackColor = Color.FromArgb(dr.Item("GroupBackColor"))
                        Else
                            .SubItems.Add(dr.Item("GroupName").ToString)
                        End If
                        Select Case CInt(dr.Item("Gender"))
                            Case 1
                                .SubItems.Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .SubItems.Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Color.Silver
                        End Select
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr.Item("Mobile").ToString))
                        ' The birth date is shown as year-MM-DD with zero padding; for example,
                        ' year 1990, month 7 and day 3 give "1990-07-03". A BirthYear of 0 still
                        ' adds an empty cell, which keeps the later columns aligned.
                        If CInt(dr.Item("BirthYear")) > 0 Then
                            .SubItems.Add(dr.Item("BirthYear").ToString & "-" &
                                          dr.Item("BirthMonth").ToString.PadLeft(2, "0") & "-" &
                                          dr.Item("BirthDay").ToString.PadLeft(2, "0"))
                        Else
                            .SubItems.Add("")
                        End If


                        .SubItems.Add(dr.Item("RegReason").ToString)        ' 등록사유 -> 신규사유
                        .SubItems.Add(dr.Item("AdverChannel").ToString)
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(dr.Item("RegDate")))
                    End With
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This runs whether or not the load failed.
            lvStatusMemberNew.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
