' Builds a home dashboard control with a month calendar and several lists. The calendar shows one
' of three things: daily sales with weather icons, member expiries and birthdays, or daily
' check-in and check-out counts. The lists show yesterday's new members, members whose end date
' falls in yesterday's month, body checks due in the next seven days, recent notices and
' yesterday's payments. Load sets the layout from the payment-menu flag and the saved splitter
' width, then runs each UpdateList_ method once; fnCallRefresh and the refresh button rerun that
' sequence after moving dtpYes to yesterday. Each ListView method queries a stored procedure into
' the shared dt table, refills its list between BeginUpdate and EndUpdate, and reports errors
' through fnErrorReport. The calendar mode lives in My.Settings.CONFIG_HOME_DEFAULT and the
' browsed month in dtpCalendar, and a selection in any member list stores its MemberKey in
' intMemberKey for the member popup.
Imports RiverControl
Imports RiverControl.RcUserLib
Imports RiverSchedule
Public Class ucHome
    ''' <summary>
    ''' Key of the member last selected in any of the four member lists; 0 means nothing is
    ''' selected. The SelectedIndexChanged handler sets it and the popup methods read it.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' Month shown on the calendar. Only its year and month reach the queries and New Date calls,
    ''' so the day part left by Now or AddMonths does not matter.
    ''' </summary>
    Dim dtpCalendar As DateTime = Now
    ''' <summary>
    ''' Reference day for the daily lists: midnight at the start of yesterday, reset by load and by
    ''' every refresh.
    ''' </summary>
    Dim dtpYes As DateTime = Now

    ''' <summary>
    ''' While True, update_calendar_payment adds a weather icon for each day row returned by the
    ''' weather query.
    ''' </summary>
    Dim blnCalWeatherTF As Boolean = True       '날씨
    ''' <summary>
    ''' While True, member mode adds expiry entries.
    ''' </summary>
    Dim blnCalEndMemberTF As Boolean = True    '만기
    ''' <summary>
    ''' While True, member mode adds birthday entries.
    ''' </summary>
    Dim blnCalBirthMemberTF As Boolean = True   '생일
    Dim blnCalCancelReserveTF As Boolean = True      '예약취소
    Dim blnCalMemberPlanTF As Boolean = True     '회원일정
    Dim intListCounselDay As Integer = 5
    Dim intListReserveDay As Integer = 3
    Dim intListNewMemberDay As Integer = 3

    ''' <summary>
    ''' Set True only as the last step of load, so splitter moves raised before then do not
    ''' overwrite the saved calendar width.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    Private Sub ucHome_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Double buffering and painting everything in WM_PAINT reduce flicker while the lists and
        ' calendar redraw; UpdateStyles applies the new style bits.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()

        ' This is midnight at the start of yesterday. If the control loads at 14:30 on the 10th,
        ' this gives the 9th at 00:00. It is set again on each refresh, so a refresh after
        ' midnight uses the new day.
        dtpYes = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtpYes = dtpYes.AddDays(-1)

        ' Title shown before any query runs; each calendar builder later overwrites it with
        ' dtpCalendar's month and its own mode name.
        lblCalendar.Text = String.Format(" {0} 정산 달력", Now.ToString("yyyy년 MM월"))
        UcCalendar1.setDate = Now


        txtCompanyTitle.Text = VARS_LOGIN_COMPANY_TITLE
        ' Recharging is turned off in test mode, so btnSmsRecharge_Click can only be reached for a
        ' normal login.
        If (VARS_LOGIN_TEST_MODE_TF = True) Then
            Me.btnSmsRecharge.Enabled = False
        End If

        ' With the payment menu off, the payment panel and calendar are hidden, and the list table
        ' moves left to x=8 and grows by 512 pixels to take their space; with the menu on, the
        ' reverse happens. Each branch acts only when the visibility differs from the one it
        ' wants, so a second pass does not shift the table twice. The width set here is replaced
        ' afterward by the saved calendar width.
        If VARS_MENU_PAYMENT_TF = False Then
            If (pnlPayment.Visible = True) Then
                pnlPayment.Visible = False
                UcCalendar1.Visible = False
                TableLayoutPanel1.Location = New Point(8, 72)
                TableLayoutPanel1.Size = New Size(TableLayoutPanel1.Size.Width + 512, TableLayoutPanel1.Size.Height)
            End If
        Else
            If (pnlPayment.Visible = False) Then
                pnlPayment.Visible = True
                UcCalendar1.Visible = True
                TableLayoutPanel1.Location = New Point(520, 72)
                TableLayoutPanel1.Size = New Size(TableLayoutPanel1.Size.Width - 512, TableLayoutPanel1.Size.Height)
            End If
        End If

        ' Each list is loaded once here, in the same order that refresh uses. Every method catches
        ' and reports its own errors, so one failed query leaves its panel as it was and the rest
        ' still load.
        UpdateList_Sms()

        UpdateList_MonthPay()
        UpdateList_NewMember()
        UpdateList_SecedeMember()
        UpdateList_BodyCheck()
        UpdateList_Notice()
        UpdateList_Payment()

        ' The saved width is floored at 300 pixels: a saved 250 gives 300, and a saved 640 stays
        ' 640. sbListSizeChanged is also called directly, so columns and fonts are fitted even
        ' when the width did not change and no SizeChanged is raised.
        TableLayoutPanel1.Size = New Size(Math.Max(300, My.Settings.CONFIG_HOMECALENDAR_BASE_SIZE), TableLayoutPanel1.Size.Height)
        sbListSizeChanged()
        FORM_LOAD_COMPLETE_TF = True
    End Sub
    Public Sub sbUpdateComplete()

    End Sub
    ''' <summary>
    ''' Public entry for the host form to reload every panel. It runs the same steps as the refresh
    ''' button and keeps the calendar on the month being browsed.
    ''' </summary>
    Public Sub fnCallRefresh()
        ' Today is midnight, so this gives the same start of yesterday that load computes.
        dtpYes = Today.AddDays(-1)
        UpdateList_Sms()
        UpdateList_MonthPay()
        UpdateList_NewMember()
        UpdateList_SecedeMember()
        UpdateList_BodyCheck()
        UpdateList_Notice()
        UpdateList_Payment()
    End Sub
    Public Sub fnCallMemberInfoPopup()
        ' Opens the popup only when a member is selected.
        If intMemberKey > 0 Then
            fnMemberPopup(Me.ParentForm, intMemberKey)
        End If
    End Sub
    Private Sub UpdateList_Sms()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Shows the SMS balance from fnGetSmsMoney, passed through fnFormatComma with a won
            ' suffix. On failure the old text stays and the error is reported.
            txtSmsMoney.Text = RcUserLib.fnFormatComma(fnGetSmsMoney().ToString) & "원"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Redraws the calendar for dtpCalendar in the mode stored in CONFIG_HOME_DEFAULT. One builder
    ''' fills a fresh AppointmentList, which is then sorted and handed to the calendar, replacing
    ''' whatever it showed before.
    ''' </summary>
    Private Sub UpdateList_MonthPay()
        If VARS_MENU_PAYMENT_TF = False Then Return
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Keeps the calendar control on the same month as the data about to be loaded.
            UcCalendar1.setDate = dtpCalendar
            Dim appts As New RiverSchedule.Data.AppointmentList
            ' An empty setting or "A" selects sales, and "F" selects members. "E" selects
            ' attendance only when the attendance menu is on. Any other value, or "E" with that
            ' menu off, leaves the list empty, which clears the calendar.
            If VARS_MENU_PAYMENT_TF And (My.Settings.CONFIG_HOME_DEFAULT.Length = 0 Or My.Settings.CONFIG_HOME_DEFAULT = "A") Then
                update_calendar_payment(appts)
            ElseIf My.Settings.CONFIG_HOME_DEFAULT = "F" Then
                update_calendar_member(appts)
            ElseIf VARS_MENU_ATTEND_TF And My.Settings.CONFIG_HOME_DEFAULT = "E" Then
                update_calendar_attend(appts)
            End If

            ' The builders add entries in query order, with weather first, so sorting runs before
            ' assignment.
            appts.SortAppointments()
            UcCalendar1.getCalendar.Appointments = appts
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' Invalidate sits in Finally, so the calendar repaints whether or not the list was
            ' built and assigned.
            UcCalendar1.getCalendar.Invalidate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds sales mode. It adds optional weather icons for the shown month, then one orange-red
    ''' entry per payment row with the amount as its subject, then writes the month total to
    ''' txtCalendarStatus. A failure is reported with the month as yyyy-MM and stops the build.
    ''' Entries already added stay in appts, and the caller still shows them.
    ''' </summary>
    Private Sub update_calendar_payment(appts As RiverSchedule.Data.AppointmentList)
        Try
            If blnCalWeatherTF = True Then
                Dim dt_weather As DataTable = fnGetExecProcSelect(1, "CO_CALROFEN..CS_WEATHER_SELECT",
                                                                  New SqlClient.SqlParameter("@RegYear", dtpCalendar.Year),
                                                                  New SqlClient.SqlParameter("@RegMonth", dtpCalendar.Month)
                                                                  )
                Dim strWeatherCode As String = ""
                Dim intViewIndex As Integer = 3
                ' Each weather row's text is matched by keyword, and the first match wins in this
                ' order. Clear or fine gives 0; cloud gives 1; overcast, fog or dust gives 2;
                ' rain, shower or storm gives 3; snow gives 4; thunderstorm or thunder gives 5;
                ' anything else gives 6. Inside the loop every row sets its own value.
                If dt_weather.Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In dt_weather.Rows
                        strWeatherCode = dr("WeatherText").ToString
                        If InStr(strWeatherCode, "맑음") > 0 Or InStr(strWeatherCode, "쾌청") > 0 Then
                            intViewIndex = 0
                        ElseIf InStr(strWeatherCode, "구름") > 0 Then
                            intViewIndex = 1
                        ElseIf InStr(strWeatherCode, "흐림") > 0 Or InStr(strWeatherCode, "안개") > 0 Or InStr(strWeatherCode, "먼지") > 0 Then
                            intViewIndex = 2
                        ElseIf InStr(strWeatherCode, "비") > 0 Or InStr(strWeatherCode, "소나기") > 0 Or InStr(strWeatherCode, "폭풍") > 0 Then
                            intViewIndex = 3
                        ElseIf InStr(strWeatherCode, "눈") > 0 Then
                            intViewIndex = 4
                        ElseIf InStr(strWeatherCode, "뇌우") > 0 Or InStr(strWeatherCode, "천둥") > 0 Then
                            intViewIndex = 5
                        Else
                            intViewIndex = 6
                        End If
                        ' Adding 3 maps the codes onto imgPay slots 3 to 9. Text with no keyword
                        ' lands on 9 and is dropped by the test below. For example, text
                        ' containing the cloud keyword gives 1, then 4, and is drawn with
                        ' imgPay.Images(4).
                        intViewIndex += 3

                        If intViewIndex < 9 Then
                            ' Weather entries are not focusable and keep their row in Tag. RegDay
                            ' must be a valid day of the shown month, or New Date throws and the
                            ' catch below ends the build.
                            Dim appt As New RiverSchedule.Data.Appointment()
                            appt.Tag = dr
                            appt.Focusable = False
                            appt.DateStart = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("RegDay"))
                            appt.DateEnd = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("RegDay"))
                            appt.Subject = strWeatherCode
                            appt.IconImage = imgPay.Images(intViewIndex)
                            appt.ColorTextBrush = New SolidBrush(Color.Black)
                            appt.ColorBlockBrushLight = New SolidBrush(Color.White)
                            appts.Add(appt)
                        End If
                    Next dr
                End If
            End If

            ' The heading follows the browsed month, so the previous and next buttons change it.
            lblCalendar.Text = String.Format(" {0} 정산 달력", dtpCalendar.ToString("yyyy년 MM월"))

            ' Each payment row is placed on its PayDay within the shown month, and its PayPrice is
            ' both the subject and part of the total. For two rows of 10000 and 25000, two entries
            ' appear, and the status shows 35000 passed through fnFormatComma with a won suffix.
            dt = fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_PAYCAL",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                     New SqlClient.SqlParameter("@RegYear", dtpCalendar.Year),
                                     New SqlClient.SqlParameter("@RegMonth", dtpCalendar.Month)
                                     )
            ' The total starts at 0, so a month with no rows still updates the status, showing 0.
            Dim intCnt As Long = 0
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                Dim appt As RiverSchedule.Data.Appointment
                For Each dr In dt.Rows
                    appt = New RiverSchedule.Data.Appointment()
                    appt.Tag = dr
                    appt.DateStart = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("PayDay"))
                    appt.DateEnd = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("PayDay"))
                    appt.Subject = fnFormatComma(dr("PayPrice").ToString)
                    appt.ColorTextBrush = New SolidBrush(Color.OrangeRed)
                    appt.ColorBlockBrush = New SolidBrush(Color.OrangeRed)
                    appt.ColorBlockBrushLight = New SolidBrush(Color.White)
                    appts.Add(appt)
                    ' The column value is added late-bound to the Long total.
                    intCnt += dr("PayPrice")
                Next dr
            End If
            txtCalendarStatus.Text = "매출 " & fnFormatComma(intCnt) & "원"
        Catch ex As Exception
            fnErrorReport(Text, ex, String.Format("{0:yyyy-MM}", dtpCalendar))
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Builds member mode from two sources. Memberships expiring in the shown month are drawn
    ''' orange-red on their EndDate, and birthdays in the shown month are drawn dodger-blue. Each
    ''' entry's Contents holds a multi-line summary with name, nickname, formatted phone, and then
    ''' product and period or age. This mode never writes txtCalendarStatus, so that label keeps the
    ''' text from the last sales or attendance build.
    ''' </summary>
    Private Sub update_calendar_member(appts As RiverSchedule.Data.AppointmentList)
        Try
            lblCalendar.Text = String.Format(" {0} 회원 현황", dtpCalendar.ToString("yyyy년 MM월"))
            Dim strSubject As String = ""
            Dim strContent As String = ""
            Dim strAge As String = ""
            If blnCalEndMemberTF = True Then
                dt = fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_SECEDE",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                     New SqlClient.SqlParameter("@EndDateYear", dtpCalendar.Year),
                                     New SqlClient.SqlParameter("@EndDateMonth", dtpCalendar.Month)
                                     )
                If dt.Rows.Count > 0 Then
                    Dim dr As DataRow
                    Dim appt As RiverSchedule.Data.Appointment
                    For Each dr In dt.Rows
                        strSubject = dr("MemberName").ToString
                        strContent = "[만기]" & vbCrLf &
                                     "이름: " & dr("MemberName").ToString & vbCrLf &
                                     "별명: " & dr("NickName").ToString & vbCrLf &
                                     "전화: " & fnFormatPhoneNumber(dr("Mobile").ToString) & vbCrLf &
                                     "──────────────────────" & vbCrLf
                        strContent &= "프로그램: " & dr("ProductName").ToString & vbCrLf
                        strContent &= String.Format("등록기간: {0}~{1}{2}", fnFormatDate(dr("StartDate")), fnFormatDate(dr("EndDate")), vbCrLf)

                        appt = New RiverSchedule.Data.Appointment()
                        appt.Tag = dr
                        ' EndDate is used as the whole date of the entry, unlike the other
                        ' builders, which combine a day number with dtpCalendar.
                        appt.DateStart = dr("EndDate")
                        appt.DateEnd = dr("EndDate")
                        appt.Subject = strSubject & " 만기"
                        appt.Contents = strContent
                        appt.ColorTextBrush = New SolidBrush(Color.Black)
                        appt.ColorBlockBrush = New SolidBrush(Color.OrangeRed)
                        ' The light brush is the same colour at alpha 32 of 255, giving a faint
                        ' tint behind the text.
                        appt.ColorBlockBrushLight = New SolidBrush(Color.FromArgb(32, Color.OrangeRed.R, Color.OrangeRed.G, Color.OrangeRed.B))
                        appts.Add(appt)
                    Next dr
                End If
            End If
            If blnCalBirthMemberTF = True Then
                ' Only the month is sent, so matching rows from any birth year come back, and
                ' below they are placed in the shown year.
                dt = fnGetServerReqSelect("CS_MEMBER_ANNIDAY_SELECT",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                     New SqlClient.SqlParameter("@EventDiv", 1),
                                     New SqlClient.SqlParameter("@EventMonth", dtpCalendar.Month)
                                     )
                If dt.Rows.Count > 0 Then
                    Dim dr As DataRow
                    Dim appt As RiverSchedule.Data.Appointment
                    For Each dr In dt.Rows
                        strSubject = dr("MemberName").ToString
                        strContent = "[생일]" & vbCrLf &
                                     "이름: " & dr("MemberName").ToString & vbCrLf &
                                     "별명: " & dr("NickName").ToString & vbCrLf &
                                     "전화: " & fnFormatPhoneNumber(dr("Mobile").ToString) & vbCrLf &
                                     "──────────────────────" & vbCrLf
                        ' The age text starts from fnCalcAge with the extra True argument. When
                        ' year, month and day are all positive, the plain fnCalcAge result is
                        ' appended in brackets after a 세 suffix, or used alone with 세 if the first
                        ' call gave an empty string. An empty result adds no age line.
                        strAge = fnCalcAge(dr("EventYear"), dr("EventMonth"), dr("EventDay"), True)
                        If dr("EventYear") > 0 And dr("EventMonth") > 0 And dr("EventDay") > 0 Then
                            If strAge.Length > 0 Then
                                strAge &= "세 (" & fnCalcAge(dr("EventYear"), dr("EventMonth"), dr("EventDay")) & "세)"
                            Else
                                strAge = fnCalcAge(dr("EventYear"), dr("EventMonth"), dr("EventDay")) & "세"
                            End If
                        End If
                        If strAge.Length > 0 Then
                            strContent &= "나이: " & strAge & vbCrLf
                        End If

                        ' Rows without a usable month or day are skipped only after their content
                        ' was built, so they add nothing to the calendar.
                        If CInt(dr("EventMonth")) < 1 Or CInt(dr("EventDay")) < 1 Then Continue For
                        Dim intEventDay As Integer = Math.Min(CInt(dr("EventDay")), Date.DaysInMonth(dtpCalendar.Year, CInt(dr("EventMonth"))))
                        appt = New RiverSchedule.Data.Appointment()
                        appt.Tag = dr
                        ' Birthdays are fetched by month only and placed in the shown year. A 29
                        ' February birthday in a non-leap year is shown on 28 February.
                        appt.DateStart = New Date(dtpCalendar.Year, CInt(dr("EventMonth")), intEventDay)
                        appt.DateEnd = New Date(dtpCalendar.Year, CInt(dr("EventMonth")), intEventDay)
                        appt.Subject = strSubject & " 생일"
                        appt.Contents = strContent
                        appt.ColorTextBrush = New SolidBrush(Color.Black)
                        appt.ColorBlockBrush = New SolidBrush(Color.DodgerBlue)
                        appt.ColorBlockBrushLight = New SolidBrush(Color.FromArgb(32, Color.DodgerBlue.R, Color.DodgerBlue.G, Color.DodgerBlue.B))
                        appts.Add(appt)
                    Next dr
                End If
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Builds attendance mode. Each day row gives two entries on that day: the check-in count in
    ''' orange-red, labelled with VARS_ATTEND_IN_NAME, and the check-out count in dodger-blue,
    ''' labelled with VARS_ATTEND_OUT_NAME. A row for day 5 with 12 in and 9 out gives two entries
    ''' on the 5th and adds 12 to the status total.
    ''' </summary>
    Private Sub update_calendar_attend(appts As RiverSchedule.Data.AppointmentList)
        Try
            lblCalendar.Text = String.Format(" {0} 출입 현황", dtpCalendar.ToString("yyyy년 MM월"))
            dt = fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_PAYCAL",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@RegYear", dtpCalendar.Year),
                                     New SqlClient.SqlParameter("@RegMonth", dtpCalendar.Month)
                                     )

            Dim intCnt As Long = 0
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                Dim appt As RiverSchedule.Data.Appointment
                For Each dr In dt.Rows
                    appt = New RiverSchedule.Data.Appointment()
                    appt.Tag = dr
                    appt.DateStart = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("AttendDay"))
                    appt.DateEnd = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("AttendDay"))
                    appt.Subject = VARS_ATTEND_IN_NAME & " " & dr("AttendInCount") & "건"
                    appt.ColorTextBrush = New SolidBrush(Color.OrangeRed)
                    appt.ColorBlockBrush = New SolidBrush(Color.OrangeRed)
                    appt.ColorBlockBrushLight = New SolidBrush(Color.White)
                    appts.Add(appt)

                    appt = New RiverSchedule.Data.Appointment()
                    appt.Tag = dr
                    appt.DateStart = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("AttendDay"))
                    appt.DateEnd = New Date(dtpCalendar.Year, dtpCalendar.Month, dr("AttendDay"))
                    appt.Subject = VARS_ATTEND_OUT_NAME & " " & dr("AttendOutCount") & "건"
                    appt.ColorTextBrush = New SolidBrush(Color.DodgerBlue)
                    appt.ColorBlockBrush = New SolidBrush(Color.DodgerBlue)
                    appt.ColorBlockBrushLight = New SolidBrush(Color.White)
                    appts.Add(appt)
                    intCnt += CLng(dr("AttendInCount"))
                Next dr
            End If
            ' This shows the sum of the check-in counts for the shown month.
            txtCalendarStatus.Text = "출입 " & fnFormatComma(intCnt) & "건"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Lists members whose registration date is yesterday, passing dtpYes's year, month and day as
    ''' separate parameters.
    ''' </summary>
    Private Sub UpdateList_NewMember()
        If VARS_MENU_STATUS_TF = False Then Return

        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_DETAIL",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                     New SqlClient.SqlParameter("@RegDateYear", dtpYes.Year),
                                     New SqlClient.SqlParameter("@RegDateMonth", dtpYes.Month),
                                     New SqlClient.SqlParameter("@RegDateDay", dtpYes.Day)
                                     )
            lvMemberNew.BeginUpdate()
            lvMemberNew.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    ' The image index comes from Gender: 1 picks image 10, 0 picks image 9, and
                    ' anything else picks image 0. IIf evaluates all of its arguments, so both
                    ' comparisons run for every row.
                    With lvMemberNew.Items.Add(
                        "",
                        IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0))
                        )
                        .UseItemStyleForSubItems = False
                        ' The whole row is kept in Tag through RcCode, so the selection handler
                        ' can later read MemberKey from it.
                        .Tag = New RcCode("", dr)   'lvManager의 Tag Set
                        .Text = dr("MemberName").ToString & " " & fnFormatPhoneNumber(dr("Mobile").ToString)    '1 Column Value set
                    End With
                Next dr
            End If
            ' The count is the number of rows returned; if the query throws, the label keeps its
            ' previous value.
            txtMemberNewCount.Text = "인원 " & dt.Rows.Count & "명"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberNew.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Lists members whose end date falls in dtpYes's month, matched by year and month only. On the
    ''' first day of a month, yesterday is in the previous month, so that month is shown.
    ''' </summary>
    Private Sub UpdateList_SecedeMember()
        If VARS_MENU_STATUS_TF = False Then Return

        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_WILLSECEDE",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                    New SqlClient.SqlParameter("@EndDateYear", dtpYes.Year),
                                     New SqlClient.SqlParameter("@EndDateMonth", dtpYes.Month)
                                     )
            lvMemberSecede.BeginUpdate()
            lvMemberSecede.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    With lvMemberSecede.Items.Add(
                        "",
                        IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0))
                        )
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)   'lvManager의 Tag Set
                        .Text = dr("MemberName").ToString & " " & fnFormatPhoneNumber(dr("Mobile").ToString)    '1 Column Value set
                    End With
                Next dr
            End If
            txtSecedeCount.Text = "인원 " & dt.Rows.Count & "명"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberSecede.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other lists, this window starts at the current moment rather than at dtpYes and
    ''' runs seven days ahead.
    ''' </summary>
    Private Sub UpdateList_BodyCheck()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_BODYCHECK",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                    New SqlClient.SqlParameter("@StartDate", Now),
                                    New SqlClient.SqlParameter("@EndDate", Now.AddDays(7))
                                     )
            lvMemberBody.BeginUpdate()
            lvMemberBody.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    With lvMemberBody.Items.Add(
                        "",
                        IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0))
                        )
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)   'lvManager의 Tag Set
                        .Text = dr("MemberName").ToString & " " & fnFormatPhoneNumber(dr("Mobile").ToString)    'Column Value set
                    End With
                Next dr
            End If
            txtBodyCount.Text = "인원 " & dt.Rows.Count & "명"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberBody.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Fetches notices for this program from the last six months up to now. Each item keeps its row
    ''' in Tag, so the double-click handler can read NoticeKey.
    ''' </summary>
    Private Sub UpdateList_Notice()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CO_CALROFEN..CS_NOTICE_SELECT",
                                     New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                      New SqlClient.SqlParameter("@StartDate", Now.AddMonths(-6)),
                                      New SqlClient.SqlParameter("@EndDate", Now)
                                     )
            lvNotice.BeginUpdate()
            lvNotice.Items.Clear()
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    With lvNotice.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("NoticeTitle").ToString
                    End With
                Next dr
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvNotice.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Lists yesterday's payments, from dtpYes at midnight to the following midnight, and shows
    ''' their summed PayPrice as the total. With two payments of 30000 and 50000, the label shows
    ''' 80000 passed through fnFormatComma with a won suffix.
    ''' </summary>
    Private Sub UpdateList_Payment()
        If VARS_MENU_PAYMENT_TF = False Then Return
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_MEMBER_PAYMENT_SELECT_LIST",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                     New SqlClient.SqlParameter("@StartDate", dtpYes),
                                     New SqlClient.SqlParameter("@EndDate", dtpYes.AddDays(1))
                                     )
            lvPayment.BeginUpdate()
            lvPayment.Items.Clear()
            Dim intCnt As Long = 0
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    With lvPayment.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("MemberName").ToString & " " & dr("PaymentName").ToString & "(" & fnFormatComma(dr("PayPrice").ToString) & ")"
                        ' Each price goes through CInt before it joins the Long total.
                        intCnt += CInt(dr("PayPrice"))
                    End With
                Next dr
            End If
            txtPayCount.Text = "합계 " & fnFormatComma(intCnt.ToString) & "원"
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvPayment.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same sequence as fnCallRefresh. Moving dtpYes first keeps the daily lists on the
    ''' right day when the screen stays open past midnight.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        dtpYes = Today.AddDays(-1)
        UpdateList_Sms()
        UpdateList_MonthPay()
        UpdateList_NewMember()
        UpdateList_SecedeMember()
        UpdateList_BodyCheck()
        UpdateList_Notice()
        UpdateList_Payment()
    End Sub
    ''' <summary>
    ''' AddMonths keeps the day where it can and clamps it otherwise; for example, 31 January
    ''' becomes 28 or 29 February. Only year and month are used, so the change in day does not
    ''' affect the queries.
    ''' </summary>
    Private Sub btnPrevMonth_Click(sender As Object, e As EventArgs) Handles btnPrevMonth.Click
        dtpCalendar = dtpCalendar.AddMonths(-1)
        UpdateList_MonthPay()
    End Sub
    Private Sub btnNextMonth_Click(sender As Object, e As EventArgs) Handles btnNextMonth.Click
        dtpCalendar = dtpCalendar.AddMonths(1)
        UpdateList_MonthPay()
    End Sub
    ''' <summary>
    ''' Each mode button stores its code in the user settings and saves at once, so the next load
    ''' opens the calendar in the same mode.
    ''' </summary>
    Private Sub btnPay_Click(sender As Object, e As EventArgs) Handles btnPay.Click
        My.Settings.CONFIG_HOME_DEFAULT = "A"
        My.Settings.Save()
        UpdateList_MonthPay()
    End Sub
    Private Sub btnMember_Click(sender As Object, e As EventArgs) Handles btnMember.Click
        My.Settings.CONFIG_HOME_DEFAULT = "F"
        My.Settings.Save()
        UpdateList_MonthPay()
    End Sub
    Private Sub btnAttend_Click(sender As Object, e As EventArgs) Handles btnAttend.Click
        My.Settings.CONFIG_HOME_DEFAULT = "E"
        My.Settings.Save()
        UpdateList_MonthPay()
    End Sub

    Private Sub btnKakaoTalk_Click(sender As Object, e As EventArgs) Handles btnKakaoTalk.Click
        fnShowWebPage("https://plus.kakao.com/home/@efit")
    End Sub
    ''' <summary>
    ''' Works only in sales mode. It builds a date from the clicked day in the browsed month and
    ''' opens the payment detail dialog for it.
    ''' </summary>
    Private Sub calPayment_CarHeaderDoubleClick(ByVal CarDay As Integer)
        If My.Settings.CONFIG_HOME_DEFAULT = "A" Then
            Dim dtp_Date As DateTime = New DateTime(dtpCalendar.Year, dtpCalendar.Month, CarDay)
            Dim pop As New frmStatusPaymentDetail(dtp_Date)
            pop.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Raised when a calendar day is chosen for adding; in sales mode it opens the payment detail
    ''' dialog for that date. The date is formatted as text and parsed back with CDate before it is
    ''' passed on, and a failure there or in the dialog is reported.
    ''' </summary>
    Private Sub UcCalendar1_PlanAdd(ByVal sender As Object, ByVal e As RiverSchedule.Events.AppointmentCreateEventArgs) Handles UcCalendar1.PlanAdd
        If e.Date IsNot Nothing Then
            Dim selectedDate = e.Date.Value.ToString("yyyy-MM-dd HH:mm:ss")
            If My.Settings.CONFIG_HOME_DEFAULT = "A" Then
                Try
                    Dim pop As New frmStatusPaymentDetail(CDate(selectedDate))
                    pop.ShowDialog()
                Catch ex As Exception
                    fnErrorReport(Text, ex)
                End Try
            End If
        End If
    End Sub
    Private Sub btnSmsRecharge_Click(sender As Object, e As EventArgs) Handles btnSmsRecharge.Click
        ' The balance is reread only when sbSmsPayReq returns True.
        If sbSmsPayReq(0, "") Then
            UpdateList_Sms()
        End If
    End Sub
    Private Sub lvNotice_DoubleClick(sender As Object, e As EventArgs) Handles lvNotice.DoubleClick
        If Me.lvNotice.SelectedItems.Count = 0 Then Return
        Try
            Dim intNoticeKey As Integer = 0
            ' The selected notice's key comes from the row that UpdateList_Notice kept in Tag. The
            ' dialog is modal and receives the program icon, a project key and the login user key.
            intNoticeKey = RcCode.fnCtype(Me.lvNotice.SelectedItems.Item(0).Tag).fnCodeRow("NoticeKey")
            Dim frm As New RiverControl.frmNotice(intNoticeKey, My.Resources.galnozo_icon_16)
            frm.intProjectKey = 31
            frm.intUserKey = VARS_LOGIN_USER_KEY
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub btnAppVitaminFit_Click(sender As Object, e As EventArgs) Handles btnAppVitaminCrm.Click
        fnShowWebPage("https://play.google.com/store/apps/details?id=kr.zensatec.galnozo")
    End Sub
    Private Sub btnAppVitaminAttend_Click(sender As Object, e As EventArgs) Handles btnAppVitaminCrmAttend.Click
        fnShowWebPage("https://play.google.com/store/apps/details?id=kr.zensatec.galnozo.attend")
    End Sub

    Private Sub btnAppVitaminCrmCatalog_Click(sender As Object, e As EventArgs) Handles btnAppVitaminCrmCatalog.Click
        fnShowWebPage("https://play.google.com/store/apps/details?id=kr.zensatec.galnozo.catalog")
    End Sub
    ''' <summary>
    ''' Shared by the four lists; it opens the popup for intMemberKey as the selection handler below
    ''' last set it.
    ''' </summary>
    Private Sub lvMemberSecede_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberBody.DoubleClick, lvMemberNew.DoubleClick, lvMemberSecede.DoubleClick, lvPayment.DoubleClick
        fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub lvMemberSecede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberBody.SelectedIndexChanged, lvMemberNew.SelectedIndexChanged, lvMemberSecede.SelectedIndexChanged, lvPayment.SelectedIndexChanged
        ' With nothing selected, the key drops to 0, so fnCallMemberInfoPopup opens nothing.
        ' Otherwise MemberKey is read from the RcCode in the first selected item's Tag. The
        ' payment list is wired here too, so its rows must carry MemberKey, or the read fails and
        ' is reported.
        If CType(sender, ListView).SelectedItems.Count = 0 Then
            intMemberKey = 0
            Return
        End If
        Try
            intMemberKey = RcCode.fnCtype(CType(sender, ListView).SelectedItems.Item(0).Tag).fnCodeRow("MemberKey")
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub TableLayoutPanel1_SizeChanged(sender As Object, e As EventArgs) Handles TableLayoutPanel1.SizeChanged
        sbListSizeChanged()
    End Sub
    ''' <summary>
    ''' Keeps each list's single column 22 pixels narrower than its list, and picks the heading font
    ''' from the secede list's width: under 180 pixels gives 10 point bold, otherwise 14 point bold.
    ''' A list 170 pixels wide gets a 148 pixel column and 10 point headings. One Font object is
    ''' shared by all six headings.
    ''' </summary>
    Private Sub sbListSizeChanged()
        lvMemberSecede.GridLines = False
        chMemberSecede.Width = lvMemberSecede.Width - 22
        lvMemberBody.GridLines = False
        chMemberBody.Width = lvMemberBody.Width - 22
        lvNotice.GridLines = False
        chNotice.Width = lvNotice.Width - 22
        lvPayment.GridLines = False
        chPayment.Width = lvPayment.Width - 22
        lvMemberNew.GridLines = False
        chMemberNew.Width = lvMemberNew.Width - 22

        Dim sizeSecedeList As Size = lvMemberSecede.Size
        If sizeSecedeList.Width < 180 Then
            Dim fontData As New Font(lblMemberSecede.Font.Name, 10, FontStyle.Bold)
            lblMemberSecede.Font = fontData
            lblMemberBody.Font = fontData
            lblNotice.Font = fontData
            lblPayment.Font = fontData
            lblNewMember.Font = fontData
            lblUseInfo.Font = fontData
        Else
            Dim fontData As New Font(lblMemberSecede.Font.Name, 14, FontStyle.Bold)
            lblMemberSecede.Font = fontData
            lblMemberBody.Font = fontData
            lblNotice.Font = fontData
            lblPayment.Font = fontData
            lblNewMember.Font = fontData
            lblUseInfo.Font = fontData
        End If
    End Sub

    ''' <summary>
    ''' The splitter turns orange-red under the mouse and goes back to mid grey when the mouse
    ''' leaves.
    ''' </summary>
    Private Sub Splitter1_MouseEnter(sender As Object, e As EventArgs) Handles Splitter1.MouseEnter
        Splitter1.BackColor = Color.OrangeRed
    End Sub
    Private Sub Splitter1_MouseLeave(sender As Object, e As EventArgs) Handles Splitter1.MouseLeave
        Splitter1.BackColor = Color.FromArgb(180, 180, 180)
    End Sub

    ''' <summary>
    ''' Saves the new calendar table width for the next load, which floors it at 300, and refits the
    ''' list columns and heading fonts.
    ''' </summary>
    Private Sub Splitter1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Splitter1.SplitterMoved
        If FORM_LOAD_COMPLETE_TF = True Then
            My.Settings.CONFIG_HOMECALENDAR_BASE_SIZE = TableLayoutPanel1.Size.Width
            My.Settings.Save()
            sbListSizeChanged()
        End If
    End Sub
End Class
