Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>
''' A month calendar of whole weeks (Sunday to Saturday) that draws holidays and appointments per day.
''' Click selects a day (SlotSelected) or an appointment (AppointmentSelected); a double click on an
''' appointment edits it, anywhere else on a day creates one for that day; an appointment dragged to
''' another day raises AppointmentMove. Print sends the shown month to the printer through a preview.
''' </summary>
Public Class MonthScheduleControl
    Inherits Control
    Implements ISupportInitialize

    ''' <summary>
    ''' Pixels the pointer must move from the press point, on either axis, before a press on an
    ''' appointment becomes a drag. A 4 px move stays a click; a 5 px move starts the drag.
    ''' </summary>
    Private Const DRAG_DISTANCE As Integer = 4

    ''' <summary>
    ''' The month shown. Layout uses only its year and month; Print also names the document and the
    ''' page title from it.
    ''' </summary>
    Private dtpDate As DateTime = Now.Date
    ''' <summary>
    ''' The highlighted day. A press, a drop and the Date setter can move it; the Date setter moves
    ''' it only when it falls outside the new month.
    ''' </summary>
    Private dtpDateSelected As DateTime = Now.Date
    Private lstHolidays As New Data.HolidayList
    Private lstAppointments As New Data.AppointmentList
    ''' <summary>
    ''' Outlined in blue when painted. A press on free space clears it, and so does a new
    ''' Appointments list that does not contain this object.
    ''' </summary>
    Private apptSelected As Data.Appointment
    ''' <summary>
    ''' Drag state. apptDrag is set by a press on a focusable appointment. blnDraggingTF turns on
    ''' only past DRAG_DISTANCE. dtpDragOver is the day under the pointer, painted yellow. OnMouseUp
    ''' resets all of them.
    ''' </summary>
    Private apptDrag As Data.Appointment
    Private ptDragStart As Point
    Private blnDraggingTF As Boolean = False
    Private dtpDragOver As DateTime? = Nothing
    ''' <summary>
    ''' True between BeginInit and EndInit. During that time sbRefresh skips repainting, and EndInit
    ''' repaints once.
    ''' </summary>
    Private blnInitTF As Boolean = False
    ''' <summary>
    ''' Rectangles of the appointments drawn in the last paint. fnGetAppointmentAt searches only
    ''' this list, so a hit follows what is on screen. The list is empty before the first paint.
    ''' </summary>
    Private lstHitAppts As New List(Of KeyValuePair(Of Rectangle, Data.Appointment))
    Private tipAppt As New ToolTip
    ''' <summary>
    ''' The appointment whose tooltip is set. The tooltip changes only when the pointer reaches a
    ''' different appointment or leaves them all.
    ''' </summary>
    Private apptTip As Data.Appointment

    ''' <summary>
    ''' Indexed Sunday 0 to Saturday 6, the same as DayOfWeek values and the column order.
    ''' </summary>
    Private ReadOnly arrWeekName() As String = {"일", "월", "화", "수", "목", "금", "토"}
    Private ReadOnly col_Line As Color = Color.Gainsboro
    Private ReadOnly col_OtherMonth As Color = Color.FromArgb(248, 248, 248)
    Private ReadOnly col_Selected As Color = Color.FromArgb(232, 243, 255)
    Private ReadOnly col_DragOver As Color = Color.LightYellow

    Public Event AppointmentCreate(sender As Object, e As Events.AppointmentCreateEventArgs)
    Public Event AppointmentEdit(sender As Object, e As Events.AppointmentEditEventArgs)
    Public Event AppointmentMove(sender As Object, e As Events.AppointmentMoveEventArgs)
    Public Event AppointmentSelected(sender As Object, e As Events.AppointmentEditEventArgs)
    Public Event SlotSelected(sender As Object, e As Events.SlotEventArgs)

    Public Sub New()
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        Me.BackColor = Color.White
    End Sub

#Region "Properties"

    ''' <summary>
    ''' The month shown is the month of this date. The selected day stays if it lies in that month,
    ''' otherwise it moves to this date.
    ''' </summary>
    Public Property [Date] As DateTime
        Get
            Return dtpDate
        End Get
        Set(value As DateTime)
            dtpDate = value
            ' Only year and month are compared. A selection on the 15th survives a new Date in the
            ' same month. A Date in another month moves the selection to that date, with the time
            ' of day dropped.
            If dtpDateSelected.Year <> value.Year OrElse dtpDateSelected.Month <> value.Month Then dtpDateSelected = value.Date
            sbRefresh()
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property DateSelected As DateTime
        Get
            Return dtpDateSelected
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Holidays As Data.HolidayList
        Get
            Return lstHolidays
        End Get
        Set(value As Data.HolidayList)
            ' Nothing becomes an empty list, so drawing and lookups always have a list to read.
            lstHolidays = If(value, New Data.HolidayList)
            sbRefresh()
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Appointments As Data.AppointmentList
        Get
            Return lstAppointments
        End Get
        Set(value As Data.AppointmentList)
            lstAppointments = If(value, New Data.AppointmentList)
            ' Appointment does not override Equals, so Contains matches this exact object. An
            ' equal copy in a reloaded list still clears the selection.
            If apptSelected IsNot Nothing AndAlso Not lstAppointments.Contains(apptSelected) Then apptSelected = Nothing
            sbRefresh()
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property AppointmentSelectedItem As Data.Appointment
        Get
            Return apptSelected
        End Get
    End Property

#End Region

#Region "Month layout"

    ''' <summary>
    ''' The first day of the view: the Sunday on or before the 1st of the month.
    ''' </summary>
    Public Shared Function fnGetViewStartDate(dtpMonth As DateTime) As DateTime
        Dim dtpFirst As New DateTime(dtpMonth.Year, dtpMonth.Month, 1)
        ' Sunday is 0, so subtracting the weekday number steps back to Sunday. When the 1st is
        ' itself a Sunday, it is the view start.
        Return dtpFirst.AddDays(-CInt(dtpFirst.DayOfWeek))
    End Function

    ''' <summary>
    ''' The number of weeks (rows) from that Sunday to the Saturday on or after the last day.
    ''' </summary>
    Public Shared Function fnGetViewWeeks(dtpMonth As DateTime) As Integer
        Dim intOffset As Integer = CInt(New DateTime(dtpMonth.Year, dtpMonth.Month, 1).DayOfWeek)
        ' Leading days plus days in the month, rounded up to whole weeks. A 31-day month starting
        ' on Wednesday gives (3 + 31) / 7 = 4.86, so 5 rows. A 28-day month starting on Sunday
        ' gives exactly 4 rows.
        Return CInt(Math.Ceiling((intOffset + DateTime.DaysInMonth(dtpMonth.Year, dtpMonth.Month)) / 7.0))
    End Function

    Private Function fnGetHeaderHeight() As Integer
        ' Used only by hit testing. sbDrawMonth works out its own header from the font height on
        ' the Graphics it draws to.
        Return Me.Font.Height + 8
    End Function

    ''' <summary>
    ''' Multiplies before the integer division, so each cell's right edge equals the next cell's
    ''' left edge. The grid tiles with no gaps, and rounding spreads over the cells. For a width of
    ''' 703, column 1 spans 100 to 200 and column 6 spans 602 to 703. Rows split the grid height by
    ''' the week count of the shown month.
    ''' </summary>
    Private Function fnGetCellRect(rectArea As Rectangle, intHeader As Integer, intIndex As Integer) As Rectangle
        Dim intWeeks As Integer = fnGetViewWeeks(dtpDate)
        Dim intCol As Integer = intIndex Mod 7
        Dim intRow As Integer = intIndex \ 7
        Dim intGridHeight As Integer = rectArea.Height - intHeader
        Dim intX0 As Integer = rectArea.Left + rectArea.Width * intCol \ 7
        Dim intX1 As Integer = rectArea.Left + rectArea.Width * (intCol + 1) \ 7
        Dim intY0 As Integer = rectArea.Top + intHeader + intGridHeight * intRow \ intWeeks
        Dim intY1 As Integer = rectArea.Top + intHeader + intGridHeight * (intRow + 1) \ intWeeks
        Return New Rectangle(intX0, intY0, intX1 - intX0, intY1 - intY0)
    End Function

    ''' <summary>
    ''' The day under a point of the control, or Nothing over the weekday header or outside the grid.
    ''' </summary>
    Public Function fnGetDateAt(pt As Point) As DateTime?
        Dim rectArea As Rectangle = Me.ClientRectangle
        Dim intHeader As Integer = fnGetHeaderHeight()
        ' A point outside the client area, or above the bottom of the weekday header, returns
        ' Nothing.
        If Not rectArea.Contains(pt) OrElse pt.Y < rectArea.Top + intHeader Then Return Nothing
        Dim intWeeks As Integer = fnGetViewWeeks(dtpDate)
        For intIndex As Integer = 0 To intWeeks * 7 - 1
            ' Scans the cells one by one, at most 42 of them. The cell index counts days from the
            ' view's first Sunday.
            If fnGetCellRect(rectArea, intHeader, intIndex).Contains(pt) Then Return fnGetViewStartDate(dtpDate).AddDays(intIndex)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The appointment drawn under a point (as last painted), or Nothing.
    ''' </summary>
    Public Function fnGetAppointmentAt(pt As Point) As Data.Appointment
        ' Returns the first rectangle that holds the point. The rows drawn within a cell do not
        ' overlap.
        For Each kv In lstHitAppts
            If kv.Key.Contains(pt) Then Return kv.Value
        Next
        Return Nothing
    End Function

#End Region

#Region "Drawing"

    Private Sub sbRefresh()
        If Not blnInitTF Then Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Replaces the hit list on every paint. Edits to the appointment list show up in hit tests
        ' only after a repaint.
        lstHitAppts = sbDrawMonth(e.Graphics, Me.ClientRectangle, Me.Font, False)
    End Sub

    ''' <summary>
    ''' Draws the weekday header and the day cells into rectArea and returns where each appointment went.
    ''' </summary>
    Private Function sbDrawMonth(g As Graphics, rectArea As Rectangle, fnt As Font, blnPrintTF As Boolean) As List(Of KeyValuePair(Of Rectangle, Data.Appointment))
        Dim lstHit As New List(Of KeyValuePair(Of Rectangle, Data.Appointment))
        ' The header and line heights come from the font height on this Graphics. This lets the
        ' same layout scale to the printer.
        Dim intHeader As Integer = CInt(fnt.GetHeight(g)) + 8
        Dim intLine As Integer = CInt(fnt.GetHeight(g)) + 4
        Dim intWeeks As Integer = fnGetViewWeeks(dtpDate)
        Dim dtpStart As DateTime = fnGetViewStartDate(dtpDate)

        ' Disposes only the objects created here. The shared brushes from Brushes are left alone.
        Using fntBold As New Font(fnt, FontStyle.Bold),
              penLine As New Pen(col_Line),
              sfCenter As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center},
              sfLine As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}

            g.SmoothingMode = SmoothingMode.HighQuality
            ' Clears the whole area first, so screen and page both start from white.
            g.FillRectangle(Brushes.White, rectArea)

            '요일 머리글
            For intCol As Integer = 0 To 6
                ' Uses the same integer split as fnGetCellRect, so header columns line up over the
                ' day cells.
                Dim rectHead As New Rectangle(rectArea.Left + rectArea.Width * intCol \ 7, rectArea.Top, rectArea.Width * (intCol + 1) \ 7 - rectArea.Width * intCol \ 7, intHeader)
                g.FillRectangle(Brushes.WhiteSmoke, rectHead)
                g.DrawString(arrWeekName(intCol), fntBold, fnWeekdayBrush(intCol), rectHead, sfCenter)
            Next

            For intIndex As Integer = 0 To intWeeks * 7 - 1
                Dim dtpDay As DateTime = dtpStart.AddDays(intIndex)
                Dim rectCell As Rectangle = fnGetCellRect(rectArea, intHeader, intIndex)
                ' Days from the neighbouring months appear greyed, with no holiday names and no
                ' appointments.
                Dim blnThisMonthTF As Boolean = (dtpDay.Month = dtpDate.Month)

                '바탕
                If Not blnPrintTF AndAlso blnDraggingTF AndAlso dtpDragOver.HasValue AndAlso dtpDragOver.Value = dtpDay Then
                    Using brs As New SolidBrush(col_DragOver) : g.FillRectangle(brs, rectCell) : End Using
                ElseIf Not blnPrintTF AndAlso dtpDay = dtpDateSelected.Date Then
                    Using brs As New SolidBrush(col_Selected) : g.FillRectangle(brs, rectCell) : End Using
                ElseIf Not blnThisMonthTF Then
                    Using brs As New SolidBrush(col_OtherMonth) : g.FillRectangle(brs, rectCell) : End Using
                End If
                g.DrawRectangle(penLine, rectCell)
                ' Now.Date is read on every paint, so a new day is marked only at the next
                ' repaint.
                If Not blnPrintTF AndAlso dtpDay = Now.Date Then
                    Using penToday As New Pen(Color.DodgerBlue, 2)
                        ' Shrinks the 2 px frame by one pixel so it sits inside the cell line.
                        g.DrawRectangle(penToday, Rectangle.Inflate(rectCell, -1, -1))
                    End Using
                End If

                '날짜와 공휴일
                Dim lstDayHolidays As List(Of Data.Holiday) = lstHolidays.fnGetDayHolidays(dtpDay)
                Dim brsDay As Brush = fnWeekdayBrush(dtpDay.DayOfWeek)
                ' A holiday colours the day number with its first holiday's brush. Sundays keep
                ' their weekday colour.
                If lstDayHolidays.Count > 0 AndAlso dtpDay.DayOfWeek <> DayOfWeek.Sunday Then brsDay = lstDayHolidays(0).ForeColorBrush
                If Not blnThisMonthTF Then brsDay = Brushes.Silver
                Dim strDay As String = dtpDay.Day.ToString
                ' The day number's width sets where the holiday names begin.
                Dim sngDayWidth As Single = g.MeasureString(strDay, fntBold).Width
                Dim rectDay As New RectangleF(rectCell.Left + 3, rectCell.Top + 2, rectCell.Width - 6, intLine)
                g.DrawString(strDay, fntBold, brsDay, rectDay, sfLine)
                If blnThisMonthTF AndAlso lstDayHolidays.Count > 0 Then
                    ' Several holidays on one day are joined with commas, drawn in the first
                    ' holiday's colour, and cut with an ellipsis.
                    Dim strHoliday As String = String.Join(",", lstDayHolidays.Select(Function(h) h.Subject))
                    ' Math.Max stops the width going negative in a very narrow cell.
                    Dim rectHoliday As New RectangleF(rectDay.Left + sngDayWidth + 2, rectDay.Top, Math.Max(0, rectDay.Width - sngDayWidth - 2), intLine)
                    g.DrawString(strHoliday, fnt, lstDayHolidays(0).ForeColorBrush, rectHoliday, sfLine)
                End If

                '일정
                If blnThisMonthTF Then
                    Dim lstDay As List(Of Data.Appointment) = lstAppointments.fnGetDayAppointments(dtpDay)
                    Dim intTop As Integer = rectCell.Top + intLine + 4
                    ' intFit is how many lines fit below the day number. When more appointments
                    ' exist than fit, the last line becomes "+n건". With 4 lines and 6 entries, 3
                    ' are drawn and "+3건" follows. With exactly 4 entries, all 4 are drawn.
                    Dim intFit As Integer = Math.Max(0, (rectCell.Bottom - 2 - intTop) \ intLine)
                    Dim intShow As Integer = If(lstDay.Count > intFit, Math.Max(0, intFit - 1), lstDay.Count)
                    For i As Integer = 0 To intShow - 1
                        Dim rectAppt As New Rectangle(rectCell.Left + 2, intTop + i * intLine, rectCell.Width - 4, intLine - 1)
                        sbDrawAppointment(g, fnt, sfLine, lstDay(i), rectAppt, blnPrintTF)
                        ' Only drawn rows become hit targets, so entries hidden behind "+n건"
                        ' cannot be clicked or dragged.
                        lstHit.Add(New KeyValuePair(Of Rectangle, Data.Appointment)(rectAppt, lstDay(i)))
                    Next
                    If intShow < lstDay.Count AndAlso intFit > 0 Then
                        Dim rectMore As New RectangleF(rectCell.Left + 4, intTop + intShow * intLine, rectCell.Width - 8, intLine - 1)
                        g.DrawString("+" & (lstDay.Count - intShow) & "건", fnt, Brushes.Gray, rectMore, sfLine)
                    End If
                End If
            Next
        End Using

        Return lstHit
    End Function

    Private Sub sbDrawAppointment(g As Graphics, fnt As Font, sf As StringFormat, appt As Data.Appointment, rectAppt As Rectangle, blnPrintTF As Boolean)
        ' The light brush fills the row. An icon takes a square at the left; otherwise a 3 px
        ' colour bar stands there.
        If appt.ColorBlockBrushLight IsNot Nothing Then g.FillRectangle(appt.ColorBlockBrushLight, rectAppt)
        Dim intLeft As Integer = rectAppt.Left + 2
        If appt.IconImage IsNot Nothing Then
            g.DrawImage(appt.IconImage, New Rectangle(intLeft, rectAppt.Top + 1, rectAppt.Height - 2, rectAppt.Height - 2))
            intLeft += rectAppt.Height
        ElseIf appt.ColorBlockBrush IsNot Nothing Then
            g.FillRectangle(appt.ColorBlockBrush, New Rectangle(rectAppt.Left, rectAppt.Top, 3, rectAppt.Height))
            intLeft += 4
        End If
        Dim rectText As New RectangleF(intLeft, rectAppt.Top, Math.Max(0, rectAppt.Right - intLeft), rectAppt.Height)
        ' A Nothing text brush falls back to black.
        g.DrawString(appt.Subject, fnt, If(appt.ColorTextBrush, Brushes.Black), rectText, sf)
        ' The selection outline appears only on screen and matches by reference.
        If Not blnPrintTF AndAlso appt Is apptSelected Then
            Using penSel As New Pen(Color.DodgerBlue)
                g.DrawRectangle(penSel, New Rectangle(rectAppt.Left, rectAppt.Top, rectAppt.Width - 1, rectAppt.Height - 1))
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Takes the weekday number: 0 for Sunday, 6 for Saturday, anything else plain black.
    ''' </summary>
    Private Shared Function fnWeekdayBrush(intWeekday As Integer) As Brush
        Select Case intWeekday
            Case 0 : Return Brushes.OrangeRed
            Case 6 : Return Brushes.DodgerBlue
            Case Else : Return Brushes.Black
        End Select
    End Function

#End Region

#Region "Mouse"

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button <> MouseButtons.Left Then Return
        ' Takes focus; the constructor makes the control Selectable.
        Me.Focus()
        Dim dtpDay As DateTime? = fnGetDateAt(e.Location)
        If Not dtpDay.HasValue Then Return
        ' The day becomes selected even when the press lands on an appointment.
        dtpDateSelected = dtpDay.Value
        Dim appt As Data.Appointment = fnGetAppointmentAt(e.Location)
        ' A non-focusable appointment, such as an icon entry, counts as free space and raises
        ' SlotSelected.
        If appt IsNot Nothing AndAlso appt.Focusable Then
            apptSelected = appt
            apptDrag = appt
            ' The drag itself only starts in OnMouseMove, once the pointer passes DRAG_DISTANCE.
            ptDragStart = e.Location
            Me.Invalidate()
            RaiseEvent AppointmentSelected(Me, New Events.AppointmentEditEventArgs(appt))
        Else
            apptSelected = Nothing
            Me.Invalidate()
            ' DateEnd is the next midnight after the pressed day.
            RaiseEvent SlotSelected(Me, New Events.SlotEventArgs(dtpDay.Value, dtpDay.Value.AddDays(1)))
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' While a press on an appointment is held, tooltip handling is skipped entirely.
        If apptDrag IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
            If Not blnDraggingTF AndAlso (Math.Abs(e.X - ptDragStart.X) > DRAG_DISTANCE OrElse Math.Abs(e.Y - ptDragStart.Y) > DRAG_DISTANCE) Then
                blnDraggingTF = True
                Me.Cursor = Cursors.Hand
            End If
            If blnDraggingTF Then
                Dim dtpOver As DateTime? = fnGetDateAt(e.Location)
                ' Repaints only when the pointer changes day or leaves the grid, which turns
                ' dtpDragOver back to Nothing.
                If Not Nullable.Equals(dtpOver, dtpDragOver) Then
                    dtpDragOver = dtpOver
                    Me.Invalidate()
                End If
            End If
            Return
        End If

        '마우스가 올라간 일정의 내용을 보여준다
        Dim appt As Data.Appointment = fnGetAppointmentAt(e.Location)
        If appt IsNot apptTip Then
            apptTip = appt
            If appt Is Nothing Then
                tipAppt.Hide(Me)
            Else
                ' Shows Contents when there is any, otherwise the Subject.
                tipAppt.SetToolTip(Me, If(String.IsNullOrEmpty(appt.Contents), appt.Subject, appt.Contents))
            End If
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Reads the drag state and clears it before any return. A plain click also ends with no
        ' drag pending and the default cursor back.
        Dim appt As Data.Appointment = apptDrag
        Dim blnDroppedTF As Boolean = blnDraggingTF
        apptDrag = Nothing
        blnDraggingTF = False
        dtpDragOver = Nothing
        Me.Cursor = Cursors.Default
        ' A press that never passed DRAG_DISTANCE ends here without a move.
        If appt Is Nothing OrElse Not blnDroppedTF Then Return
        Me.Invalidate()
        Dim dtpTarget As DateTime? = fnGetDateAt(e.Location)
        ' A drop on the entry's start day raises nothing. NewDate keeps the start time: an entry
        ' starting at 09:30 dropped on another day gives that day at 09:30.
        If dtpTarget.HasValue AndAlso dtpTarget.Value <> appt.DateStart.Date Then
            dtpDateSelected = dtpTarget.Value
            RaiseEvent AppointmentMove(Me, New Events.AppointmentMoveEventArgs(appt, dtpTarget.Value.Add(appt.DateStart.TimeOfDay)))
        End If
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        ' The first click of the pair has already raised the selection events through OnMouseDown.
        If e.Button <> MouseButtons.Left Then Return
        Dim dtpDay As DateTime? = fnGetDateAt(e.Location)
        If Not dtpDay.HasValue Then Return
        Dim appt As Data.Appointment = fnGetAppointmentAt(e.Location)
        ' A non-focusable appointment raises AppointmentCreate for the day instead of an edit.
        If appt IsNot Nothing AndAlso appt.Focusable Then
            RaiseEvent AppointmentEdit(Me, New Events.AppointmentEditEventArgs(appt))
        Else
            RaiseEvent AppointmentCreate(Me, New Events.AppointmentCreateEventArgs(dtpDay.Value))
        End If
    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Prints the shown month on one landscape page, with its title, through a print preview.
    ''' </summary>
    Public Sub Print()
        Try
            Using pd As New PrintDocument
                ' The year and month name the print job.
                pd.DocumentName = dtpDate.ToString("yyyy-MM")
                pd.DefaultPageSettings.Landscape = True
                AddHandler pd.PrintPage, AddressOf sbPrintPage
                ' RiverControl's preview: Mono's own prints nothing from its printer button.
                Using pdf As New RiverControl.RcPrintPreviewDialog
                    pdf.Document = pd
                    pdf.WindowState = FormWindowState.Maximized
                    ' The preview opens as a dialog owned by the form holding this control.
                    pdf.ShowDialog(Me.FindForm())
                End Using
            End Using
        Catch ex As Exception
            ' Any error while building or showing the preview appears as a message instead of
            ' propagating.
            MessageBox.Show(ex.Message, "인쇄", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub sbPrintPage(sender As Object, e As PrintPageEventArgs)
        ' MarginBounds keeps the 16 pt title and the grid inside the page margins. The grid starts
        ' below the title's height plus 10.
        Dim rectPage As Rectangle = e.MarginBounds
        Using fntTitle As New Font(Me.Font.FontFamily, 16, FontStyle.Bold)
            Dim strTitle As String = dtpDate.ToString("yyyy년 MM월")
            Dim intTitle As Integer = CInt(fntTitle.GetHeight(e.Graphics)) + 10
            e.Graphics.DrawString(strTitle, fntTitle, Brushes.Black, rectPage.Left, rectPage.Top)
            ' The print flag drops the drag, selection and today marks. The returned hit list is
            ' not kept.
            sbDrawMonth(e.Graphics, New Rectangle(rectPage.Left, rectPage.Top + intTitle, rectPage.Width, rectPage.Height - intTitle), Me.Font, True)
        End Using
        ' The whole month always fits on a single page.
        e.HasMorePages = False
    End Sub

#End Region

#Region "ISupportInitialize"

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        ' Paired with EndInit. Property setters between the two calls skip their repaint.
        blnInitTF = True
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        blnInitTF = False
        Me.Invalidate()
    End Sub

#End Region

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The tooltip is not a child control, so it is disposed here together with the control.
        If disposing Then tipAppt.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
