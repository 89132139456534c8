' Fills the attendance screen's list views from stored procedures, one loader per tab, and runs
' them on a BackgroundWorker. DoWork picks the loader from the selected tab, each loader reports
' its progress back to the progress bar, and RunWorkerCompleted hides the progress panel and can
' start one more reload. Switching tabs clears the selected member keys and calls update_list,
' which leads back into this cycle. All loaders write their query result into the shared dt field,
' so only the loader that ran last owns its contents.
Imports System.ComponentModel
Imports RiverControl

Partial Public Class ucAttendList
    Inherits uc00UserControl

    ''' <summary>
    ''' Runs on the worker thread and calls the loader for whichever tab is showing, matched by tab
    ''' name. The board tab runs UpdateList_AttendInit before UpdateList_AttendBoard. Any exception
    ''' is passed to fnErrorReport with the control's Text.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If TabControl1.SelectedTab.Name = tabAttendList.Name Then
                call UpdateList_AttendList
            Elseif TabControl1.SelectedTab.Name = tabDailyAttend.Name
                call UpdateList_AttendDay()
            Elseif TabControl1.SelectedTab.Name = tabAttendBoard.Name then    
                call UpdateList_AttendInit
                Call UpdateList_AttendBoard()
            Elseif TabControl1.SelectedTab.Name = TabPage1.Name Then
                call UpdateList_Coupon
            End If        
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try	
    End Sub

    ''' <summary>
    ''' Receives the whole-number percentages from the loaders' ReportProgress calls and shows the
    ''' same value in the bar and in txtRate.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub

    ''' <summary>
    ''' blnReloadAfterCancel is cleared before update_list is called again, so one request causes
    ''' exactly one extra reload and not a repeating cycle.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pnlProgress.Visible = False
        If blnReloadAfterCancel Then
            blnReloadAfterCancel = False
            update_list()
        End If
    End Sub

    ''' <summary>
    ''' Both member keys are zeroed so a member selected on the previous tab does not carry over to
    ''' the newly shown list before it reloads.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        intMemberKey = 0
        intMemberDataKey = 0
        Call update_list()
    End Sub

    ''' <summary>
    ''' Loads one row per member for a single day, with entry time, exit time and time spent inside,
    ''' then fills the status bar with the totals.
    ''' </summary>
    Private Sub UpdateList_AttendDay()
        Try
            Cursor = Cursors.WaitCursor

            ' The year comes from the picker's start date while month and day come from its end
            ' date, so all three agree only when both dates fall in the same year.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_DAY",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                New SqlClient.SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatusDay)),
                                                New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroupDay)),
                                                New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserNameDay)),
                                                New SqlClient.SqlParameter("@AttendYear", CDate(dtpAttendDateDay.fnGetStartDate).Year),
                                                New SqlClient.SqlParameter("@AttendMonth", CDate(dtpAttendDateDay.fnGetEndDate).Month),
                                                New SqlClient.SqlParameter("@AttendDay", CDate(dtpAttendDateDay.fnGetEndDate).Day),
                                                New SqlClient.SqlParameter("@SearchKeyword", txtMemberSearchDay.Text.Replace("%", ""))
                                                )

            lvAttendDay.BeginUpdate()
            lvAttendDay.Items.Clear()

            Dim intQuitDate As Integer = 0
            Dim intAttendCnt As Integer = 0
            Dim intInCnt As Integer = 0
            Dim intOutCnt As Integer = 0
            Dim intLoop As Integer = 0
            Dim strViewTF As String = ""

            ' An empty filter makes dt.Select return every row; when the box is checked, only
            ' members with an entry or an exit time are shown.
            If chkAttendViewTF.Checked Then strViewTF = "LEN(InTime) > 0 OR LEN(OutTime) > 0 "

            ' With no rows the loop is skipped, but the status bar is still reset below and shows
            ' zero counts.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Select(strViewTF)
                    intLoop += 1
                    ' The percentage divides by the full row count even when the filter skips
                    ' rows; for example, 3 of 4 rows gives Floor(75.0) = 75.
                    BackgroundWorker1.ReportProgress((System.Math.Floor(intLoop / CDbl(dt.Rows.Count) * 100)))

                    Dim lviData As ListViewItem = lvAttendDay.Items.Add("", 0)
                    ' Must be False for the per-cell BackColor set on the group column to show.
                    lviData.UseItemStyleForSubItems = False
                    lviData.Tag = New RcCode("", dr)
                    lviData.Text = dr("MemberNo").ToString
                    lviData.SubItems.Add(dr("MemberName").ToString)
                    lviData.SubItems.Add(dr("NickName").ToString)
                    ' A GroupBackColor of 0 means the group cell keeps the default colour; any
                    ' other value is read as a packed ARGB integer.
                    If CInt(dr("GroupBackColor")) <> 0 Then
                        lviData.SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                    Else
                        lviData.SubItems.Add(dr("GroupName").ToString)
                    End If
                    lviData.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))
                    ' A row without an entry time adds an empty cell and counts toward the absence
                    ' total shown as 결석 below.
                    If dr("InTime").ToString.Length > 0 Then
                        lviData.SubItems.Add(CDate(dr("InTime")).ToString("HH:mm"))
                        intInCnt += 1
                    Else
                        lviData.SubItems.Add("")
                        intAttendCnt += 1
                    End If
                    If dr("OutTime").ToString.Length > 0 Then
                        lviData.SubItems.Add(CDate(dr("OutTime")).ToString("HH:mm"))
                        intOutCnt += 1
                    Else
                        lviData.SubItems.Add("")
                    End If
                    ' For a member who entered at 09:00 and left at 10:30, DateDiff gives 90,
                    ' shown as 90분. If either time is missing, the cell is left empty.
                    If dr("InTime").ToString.Length > 0 And dr("OutTime").ToString.Length > 0 Then
                        intQuitDate = DateDiff(DateInterval.Minute, CDate(dr("InTime")), CDate(dr("OutTime")))
                        lviData.SubItems.Add(intQuitDate.ToString & "분")
                    Else
                        lviData.SubItems.Add("")
                    End If

                    lviData.SubItems.Add(RcUserLib.fnFormatDate(dr("RegDate")))
                    lviData.SubItems.Add(dr("EndDate").ToString)
                Next
            End If

            ' The first text shows the total row count, and the other three show the entered,
            ' exited and absent counts gathered in the loop.
            stAttendDay.fnClear()
            stAttendDay.fnSetText1(dt.Rows.Count & "명")
            stAttendDay.fnSetText2("입장 " & intInCnt & "명")
            stAttendDay.fnSetText3("퇴장 " & intOutCnt & "명")
            stAttendDay.fnSetText4("결석 " & intAttendCnt & "명")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs after errors too, so the list view never stays frozen and the wait cursor is
            ' always restored.
            lvAttendDay.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the attendance events for a day, one row per entry or exit, with body temperature and
    ''' health questionnaire columns.
    ''' </summary>
    Private Sub UpdateList_AttendList()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                New SqlClient.SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus)),
                                                New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                                                New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                                                New SqlClient.SqlParameter("@AttendYear", CDate(dtpAttendDate1.fnGetStartDate).Year),
                                                New SqlClient.SqlParameter("@AttendMonth", CDate(dtpAttendDate1.fnGetEndDate).Month),
                                                New SqlClient.SqlParameter("@AttendDay", CDate(dtpAttendDate1.fnGetEndDate).Day),
                                                New SqlClient.SqlParameter("@SearchKeyword", txtMemberSearch.Text.Replace("%", ""))
                                                )

            lvAttendList.BeginUpdate()
            lvAttendList.Items.Clear()

            Dim intInCnt As Integer = 0
            Dim intOutCnt As Integer = 0

            Dim intLoop As Integer = 0

            Dim fltTemp As Single = 0

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intLoop += 1
                    BackgroundWorker1.ReportProgress((System.Math.Floor(intLoop / CDbl(dt.Rows.Count) * 100)))

                    Dim lviData As ListViewItem = lvAttendList.Items.Add("", 0)
                    lviData.UseItemStyleForSubItems = False
                    lviData.Tag = New RcCode("", dr)
                    lviData.Text = dr("MemberNo").ToString
                    lviData.SubItems.Add(dr("MemberName").ToString)
                    lviData.SubItems.Add(dr("NickName").ToString)
                    If CInt(dr("GroupBackColor")) <> 0 Then
                        lviData.SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                    Else
                        lviData.SubItems.Add(dr("GroupName").ToString)
                    End If
                    lviData.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))
                    lviData.SubItems.Add(CDate(dr("AttendDate")).ToString("HH:mm"))

                    ' AttendType 0 is an entry, shown as 입장 in blue with image 8. AttendType 1 is
                    ' an exit, shown as 퇴장 in red with image 7. Each case also adds to its own
                    ' counter for the status bar.
                    Select Case CInt(dr("AttendType"))
                        Case 0
                            lviData.SubItems.Add("입장").ForeColor = Color.DodgerBlue
                            lviData.ImageIndex = 8
                            intInCnt += 1
                        Case 1
                            lviData.SubItems.Add("퇴장").ForeColor = Color.OrangeRed
                            lviData.ImageIndex = 7
                            intOutCnt += 1
                    End Select

                    lviData.SubItems.Add(RcUserLib.fnFormatDate(dr("RegDate")))
                    lviData.SubItems.Add(dr("EndDate").ToString)


                    ' Rounds the temperature to one decimal, so 36.57 becomes 365.7, then 366,
                    ' then 36.6. A stored 0 leaves the cell empty.
                    fltTemp = (CInt(dr("BodyTemp") * 10) / 10)
                    ' Readings below 37.5 are shown in green and readings of 37.5 or more in red,
                    ' formatted like 36.6℃.
                    If fltTemp = 0 Then
                        lviData.SubItems.Add("")
                    ElseIf fltTemp < 37.5 Then
                        lviData.SubItems.Add(fltTemp.ToString("00.0℃")).ForeColor = Color.MediumSeaGreen
                    Else
                        lviData.SubItems.Add(fltTemp.ToString("00.0℃")).ForeColor = Color.OrangeRed
                    End If

                    ' When the questionnaire was filled in, each of the three answers gets a cell:
                    ' a yes is a red ○ and a no is a green ×.
                    If CBool(dr("Covid19CheckTF")) = True Then
                        lviData.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        If CBool(dr("Ask1")) = True Then
                            lviData.SubItems.Add("○").ForeColor = Color.OrangeRed
                        Else
                            lviData.SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                        End If
                        If CBool(dr("Ask2")) = True Then
                            lviData.SubItems.Add("○").ForeColor = Color.OrangeRed
                        Else
                            lviData.SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                        End If

                        If CBool(dr("Ask3")) = True Then
                            lviData.SubItems.Add("○").ForeColor = Color.OrangeRed
                        Else
                            lviData.SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                        End If
                    Else
                        ' Without a questionnaire, a red × is shown and the three answer cells are
                        ' added as greyed blanks, so the result column stays at the same position.
                        lviData.SubItems.Add("×").ForeColor = Color.OrangeRed
                        lviData.SubItems.Add("").BackColor = Color.WhiteSmoke
                        lviData.SubItems.Add("").BackColor = Color.WhiteSmoke
                        lviData.SubItems.Add("").BackColor = Color.WhiteSmoke
                    End If
                    lviData.SubItems.Add(dr("AttendResult").ToString)
                Next
            End If

            ' Besides the row count, only the entry and exit totals are set, labelled with the
            ' configured names in VARS_ATTEND_IN_NAME and VARS_ATTEND_OUT_NAME.
            stAttendList.fnClear()
            stAttendList.fnSetText1(dt.Rows.Count & "명")
            stAttendList.fnSetText2(VARS_ATTEND_IN_NAME & " " & intInCnt & "명")
            stAttendList.fnSetText3(VARS_ATTEND_OUT_NAME & " " & intOutCnt & "명")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvAttendList.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds a monthly grid with one row per member and one column per day, a per-member total,
    ''' and a final row holding per-day counts.
    ''' </summary>
    Private Sub UpdateList_AttendBoard()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_BOARD",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                New SqlClient.SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatusBoard)),
                                                New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroupBoard)),
                                                New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserNameBoard)),
                                                New SqlClient.SqlParameter("@StartDate", dtpAttendDateBoard.fnGetStartDate),
                                                New SqlClient.SqlParameter("@EndDate", dtpAttendDateBoard.fnGetEndDate),
                                                New SqlClient.SqlParameter("@SearchKeyword", txtMemberSearchBoard.Text.Replace("%", ""))
                                                )

            lvAttendBoard.BeginUpdate()
            lvAttendBoard.Items.Clear()

            Dim intAttendCnt As Integer = 0
            Dim intAttendCnt2 As Integer = 0

            Dim intLoop As Integer = 0
            ' Index 0 is never used; slots 1 to 31 hold how many members attended on that day of
            ' the month.
            Dim arr_intAttend(31) As Integer
            Dim intImg As Integer = 0

            If dt.Rows.Count > 0 Then
                For intLoop = 1 To 31
                    arr_intAttend(intLoop) = 0
                Next
                For Each dr As DataRow In dt.Rows
                    intImg += 1
                    BackgroundWorker1.ReportProgress((System.Math.Floor(intImg / CDbl(dt.Rows.Count) * 100)))

                    ' The first pass over the Ch1 to Ch31 columns counts the member's marked days,
                    ' so the total is known before the row is built.
                    intAttendCnt = 0
                    For intLoop = 1 To 31
                        If CInt(dr("Ch" & intLoop)) = 1 Then
                            intAttendCnt += 1
                        End If
                    Next

                    Dim lviData As ListViewItem = lvAttendBoard.Items.Add("", 0)
                    lviData.UseItemStyleForSubItems = False
                    lviData.Tag = New RcCode("", dr)
                    lviData.Text = dr("MemberNo").ToString
                    lviData.SubItems.Add(dr("MemberName").ToString)
                    lviData.SubItems.Add(dr("NickName").ToString)
                    If CInt(dr("GroupBackColor")) <> 0 Then
                        lviData.SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                    Else
                        lviData.SubItems.Add(dr("GroupName").ToString)
                    End If
                    lviData.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))

                    ' Each day cell shows a green ○ when Ch<day> is 1 and also adds to that day's
                    ' count for the summary row.
                    For intLoop = 1 To 31
                        If CInt(dr("Ch" & intLoop)) = 1 Then
                            lviData.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                            arr_intAttend(intLoop) += 1
                        Else
                            lviData.SubItems.Add("")
                        End If

                        ' Days that do not exist in the picked month fail IsDate, for example
                        ' February 30, and keep the default colour.
                        If IsDate(CDate(dtpAttendDateBoard.fnGetStartDate).Year & "-" & CDate(dtpAttendDateBoard.fnGetStartDate).Month & "-" & intLoop) Then
                            Select Case CDate(CDate(dtpAttendDateBoard.fnGetStartDate).Year & "-" & CDate(dtpAttendDateBoard.fnGetStartDate).Month & "-" & intLoop).DayOfWeek
                                Case DayOfWeek.Sunday
                                    ' The day cells start after MemberNo, name, nickname, group
                                    ' and mobile, so day 1 is at sub-item 5 and day 31 at sub-item
                                    ' 35.
                                    lviData.SubItems(intLoop + 4).BackColor = Color.LavenderBlush
                                Case DayOfWeek.Monday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.White
                                Case DayOfWeek.Tuesday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.White
                                Case DayOfWeek.Wednesday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.White
                                Case DayOfWeek.Thursday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.White
                                Case DayOfWeek.Friday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.White
                                Case DayOfWeek.Saturday
                                    lviData.SubItems(intLoop + 4).BackColor = Color.AliceBlue
                            End Select
                        End If
                    Next

                    ' A zero total is greyed so members with no attendance stand out.
                    If intAttendCnt = 0 Then
                        lviData.SubItems.Add(intAttendCnt.ToString).ForeColor = Color.Gray
                    Else
                        lviData.SubItems.Add(intAttendCnt.ToString)
                    End If
                    lviData.SubItems.Add(RcUserLib.fnFormatDate(dr("RegDate")))
                    lviData.SubItems.Add(dr("EndDate").ToString)

                    ' Adds up the marked days of all members, used for the attendance rates below.
                    intAttendCnt2 += intAttendCnt

                Next

                ' The summary row has the same layout as the member rows: five leading cells, 31
                ' day counts with zero shown as blank, and three trailing blanks under the total,
                ' registration and end date columns.
                Dim lviData2 As ListViewItem = lvAttendBoard.Items.Add("일별통계", 3)
                lviData2.UseItemStyleForSubItems = False
                lviData2.Tag = New RcCode()
                lviData2.BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow

                For intLoop = 1 To 31
                    If arr_intAttend(intLoop) = 0 Then
                        lviData2.SubItems.Add("").BackColor = Color.LightYellow
                    Else
                        lviData2.SubItems.Add(arr_intAttend(intLoop).ToString).BackColor = Color.LightYellow
                    End If
                Next
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
                lviData2.SubItems.Add("").BackColor = Color.LightYellow
            End If

            Dim intPer20 As Integer = 0
            Dim intPer25 As Integer = 0
            Dim intPer30 As Integer = 0
            Dim intTotal As Integer = dt.Rows.Count

            stAttendBoard.fnClear()
            stAttendBoard.fnSetText1(dt.Rows.Count & "명")

            ' Each rate divides the total marked days by what full attendance over 20, 25 or 30
            ' days would give, and the result is stored as a whole number. With 10 members and 150
            ' marks, the rates are 75%, 60% and 50%. A rate can go past 100% when members attended
            ' more days than the base.
            If intTotal > 0 Then
                intPer20 = (intAttendCnt2 / (intTotal * 20)) * 100
                intPer25 = (intAttendCnt2 / (intTotal * 25)) * 100
                intPer30 = (intAttendCnt2 / (intTotal * 30)) * 100
                stAttendBoard.fnSetText2("출석률(20일) " & intPer20 & "%")
                stAttendBoard.fnSetText3("출석률(25일) " & intPer25 & "%")
                stAttendBoard.fnSetText4("출석률(30일) " & intPer30 & "%")
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvAttendBoard.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
