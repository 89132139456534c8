''' <summary>
''' A user control that wraps a RiverSchedule month view, re-raises the view's appointment and slot
''' events as its own events, and keeps the view's holiday list in step with the year being shown.
''' UpdateList_Holiday runs once on load and again whenever setDate moves to a different year. It
''' joins a fixed set of dates with rows queried for that year and hands the list to the month view.
''' dtpDate and intCurrentYear are the state that setDate and UpdateList_Holiday share.
''' </summary>
Public Class ucCalendar

    Dim dtHoliday As DataTable = New DataTable
    ''' <summary>
    ''' Year whose holidays are currently loaded; it starts at the current year, so the first load
    ''' uses Now.Year.
    ''' </summary>
    Dim intCurrentYear As Integer = Now.Year
    ''' <summary>
    ''' The date being shown; UpdateList_Holiday builds its list from this value's year.
    ''' </summary>
    Dim dtpDate As DateTime = Now

    Private Sub ucCalendar_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Double buffering and all-painting-in-WM_PAINT reduce flicker when the month grid
        ' repaints; UpdateStyles applies these flags.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.UpdateStyles()

        UpdateList_Holiday()

    End Sub

#Region "MonthScheduleControl Event สฦธฏ"

    ''' <summary>
    ''' Each forwarded event passes the inner control's sender and args, so handlers see
    ''' MonthScheduleControl1 as the sender, not this control.
    ''' </summary>
    Public Event PlanAdd(ByVal sender As Object, ByVal e As RiverSchedule.Events.AppointmentCreateEventArgs)
    Private Sub MonthScheduleControl1_AppointmentCreate(sender As Object, e As RiverSchedule.Events.AppointmentCreateEventArgs) Handles MonthScheduleControl1.AppointmentCreate
        RaiseEvent PlanAdd(sender, e)
    End Sub

    Public Event PlanEdit(ByVal sender As Object, ByVal e As RiverSchedule.Events.AppointmentEditEventArgs)
    Private Sub MonthScheduleControl1_AppointmentEdit(sender As Object, e As RiverSchedule.Events.AppointmentEditEventArgs) Handles MonthScheduleControl1.AppointmentEdit
        RaiseEvent PlanEdit(sender, e)
    End Sub

    Public Event PlanMove(ByVal sender As Object, ByVal e As RiverSchedule.Events.AppointmentMoveEventArgs)
    Private Sub MonthScheduleControl1_AppointmentMove(sender As Object, e As RiverSchedule.Events.AppointmentMoveEventArgs) Handles MonthScheduleControl1.AppointmentMove
        RaiseEvent PlanMove(sender, e)
    End Sub

    Public Event PlanSelected(ByVal sender As Object, ByVal e As RiverSchedule.Events.AppointmentEditEventArgs)
    Private Sub MonthScheduleControl1_AppointmentSelected(sender As Object, e As RiverSchedule.Events.AppointmentEditEventArgs) Handles MonthScheduleControl1.AppointmentSelected
        RaiseEvent PlanSelected(sender, e)
    End Sub

    Public Event SlotSelected(ByVal sender As Object, ByVal e As RiverSchedule.Events.SlotEventArgs)
    Private Sub MonthScheduleControl1_SlotSelected(sender As Object, e As RiverSchedule.Events.SlotEventArgs) Handles MonthScheduleControl1.SlotSelected
        RaiseEvent SlotSelected(sender, e)
    End Sub

#End Region

    Public WriteOnly Property setDate As Object
        Set(value As Object)
            ' CDate throws for values that cannot convert to a date, and that exception is not
            ' caught here.
            dtpDate = CDate(value)

            ' dtpDate must be set before this call because the refresh reads dtpDate.Year. For
            ' example, with 2024 loaded, setting 2025-03-10 reloads for 2025, and a later
            ' 2025-07-01 causes no reload.
            If intCurrentYear <> dtpDate.Year Then UpdateList_Holiday()

            intCurrentYear = dtpDate.Year
            ' The date is assigned after the holidays, so the view shows the new month with that
            ' year's list already in place.
            MonthScheduleControl1.Date = dtpDate
        End Set
    End Property


    Public ReadOnly Property getCalendar As RiverSchedule.MonthScheduleControl
        Get
            ' Returns the live inner control, so callers can change its state directly.
            Return MonthScheduleControl1
        End Get
    End Property

    Private Sub UpdateList_Holiday()
        ' Skips the database call when the designer hosts the control.
        If Me.DesignMode Then Return
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The list is rebuilt on every call, so entries from the previous year are dropped.
            Dim holidayList As New RiverSchedule.Data.HolidayList

            ' Fixed entries take dtpDate.Year; OrangeRed marks red days and Black marks plain
            ' ones.
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 1, 1), "신정", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 3, 1), "삼일절", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 4, 5), "식목일", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 5, 1), "근로자의날", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 5, 5), "어린이날", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 5, 8), "어버이날", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 5, 15), "스승의날", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 6, 6), "현충일", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 6, 25), "한국전쟁", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 7, 17), "제헌절", New SolidBrush(Color.Black)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 8, 15), "광복절", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 10, 3), "개천절", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 10, 9), "한글날", New SolidBrush(Color.OrangeRed)))
            holidayList.Add(New RiverSchedule.Data.Holiday(New Date(dtpDate.Year, 12, 25), "크리스마스", New SolidBrush(Color.OrangeRed)))

            ' Rows for the same year are appended after the fixed entries. A row on a fixed date
            ' adds a second entry rather than replacing the first.
            dtHoliday = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_HOLIDAY_SELECT", {New SqlClient.SqlParameter("@RegYear", dtpDate.Year)})

            If dtHoliday.Rows.Count > 0 Then

                For Each row As DataRow In dtHoliday.Rows

                    Dim tempHoliday = New RiverSchedule.Data.Holiday

                    ' A DBNull date or name throws here, and the Catch then skips the assignment,
                    ' so the view keeps its previous holiday list.
                    tempHoliday.DateStart = CDate(row("HolidayDate"))
                    tempHoliday.Subject = CStr(row("HolidayName"))

                    ' The match is case-sensitive, so "r", a DBNull value (whose ToString is
                    ' empty) and any unknown code all fall to Black.
                    Select Case row("TextColor").ToString

                        Case "R"
                            tempHoliday.ForeColorBrush = New SolidBrush(Color.OrangeRed)

                        Case "G"

                            tempHoliday.ForeColorBrush = New SolidBrush(Color.Gray)

                        Case "B"
                            tempHoliday.ForeColorBrush = New SolidBrush(Color.Black)

                        Case Else

                            tempHoliday.ForeColorBrush = New SolidBrush(Color.Black)

                    End Select

                    holidayList.Add(tempHoliday)

                Next

            End If

            MonthScheduleControl1.Holidays = holidayList
        Catch ex As Exception
            ' The error is reported, not rethrown, so the refresh fails quietly for the caller.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
