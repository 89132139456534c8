Imports System.Drawing.Printing

''' <summary>
''' A month calendar (six weeks from Sunday) that lists items under each day, such as payment
''' totals or attendance marks. Double-clicking a day's header strip raises CarHeaderDoubleClick
''' with the day; a right click opens fnPopMenuCellitem over an item (while item events are on)
''' or fnPopMenuCell over a day.
''' </summary>
Public Class rcCalendar
    Inherits UserControl

    ''' <summary>
    ''' Raised only for a double click on the day-number strip of a cell inside the shown month. The
    ''' argument is the day of the month, not a date.
    ''' </summary>
    Public Event CarHeaderDoubleClick(ByVal CarDay As Integer)

    ''' <summary>
    ''' One entry listed under a day. Key and Value are kept for the caller, and Text is drawn in
    ''' Fore on Back. ImageIndex picks an optional icon from fnSetImageList, and ToolTip shows while
    ''' the pointer is over the entry.
    ''' </summary>
    Friend Class CalItem
        Public Key As String
        Public Value As Integer
        Public Text As String
        Public ToolTip As String
        Public ImageIndex As Integer
        Public Fore As Color
        Public Back As Color
    End Class

    ''' <summary>
    ''' Pixel heights of the weekday header row, of each cell's day-number strip and of each item
    ''' row. Drawing and hit testing both use them, so clicks land on what is drawn.
    ''' </summary>
    Private Const HEAD_HEIGHT As Integer = 20
    Private Const DAY_HEIGHT As Integer = 16
    Private Const ITEM_HEIGHT As Integer = 16

    Private datMonth As Date = New Date(Today.Year, Today.Month, 1)
    ''' <summary>
    ''' Items are keyed by day of the month alone. They stay under the same day number when
    ''' fnSetDate moves to another month, until fnItemClear empties them. Each list keeps its items
    ''' in the order they were added, top to bottom.
    ''' </summary>
    Friend lstItems As New Dictionary(Of Integer, List(Of CalItem))
    Private tipItem As New ToolTip
    ''' <summary>
    ''' The tooltip text last set, compared in OnMouseMove.
    ''' </summary>
    Private strTip As String = ""

    Public Property fnSetBorder As Boolean = True
    Public Property fnSetImageList As ImageList
    ''' <summary>
    ''' When False, a right click on an item opens fnPopMenuCell instead of fnPopMenuCellitem.
    ''' </summary>
    Public Property fnSetItemEventEnableTF As Boolean = True
    ''' <summary>
    ''' Kept for the screens that set it; nothing in the calendar reads it.
    ''' </summary>
    Public Property fnSetSimpleInput As Boolean = False
    Public Property fnPopMenuCell As ContextMenuStrip
    Public Property fnPopMenuCellitem As ContextMenuStrip

    Public Sub New()
        ' All painting is double-buffered in WM_PAINT. ResizeRedraw repaints the whole grid on a
        ' resize, because every cell's size depends on the control's size.
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    ''' <summary>
    ''' The month shown; the day part is kept for fnGetDate.
    ''' </summary>
    Public Property fnSetDate As Date
        Get
            Return datMonth
        End Get
        Set(value As Date)
            ' Stored as given; only its year and month shape the grid.
            datMonth = value
            Invalidate()
        End Set
    End Property

    Public Function fnGetDate() As Date
        Return datMonth
    End Function

    Public Sub fnItemAdd(ByVal intDay As Integer, ByVal strKey As String, ByVal intValue As Integer, ByVal strText As String, ByVal strToolTip As String, ByVal intImageIndex As Integer, ByVal colFore As Color, ByVal colBack As Color)
        ' The first item for a day creates that day's list. Duplicate keys are allowed, and each
        ' call adds another row.
        If Not lstItems.ContainsKey(intDay) Then lstItems.Add(intDay, New List(Of CalItem))
        lstItems(intDay).Add(New CalItem With {.Key = strKey, .Value = intValue, .Text = strText, .ToolTip = strToolTip, .ImageIndex = intImageIndex, .Fore = colFore, .Back = colBack})
        Invalidate()
    End Sub

    Public Sub fnItemClear()
        lstItems.Clear()
        Invalidate()
    End Sub

    ''' <summary>
    ''' The cell of grid position intCell (0 to 41) inside rcArea, below the weekday header.
    ''' </summary>
    Private Function fnCellRect(ByVal rcArea As Rectangle, ByVal intCell As Integer) As Rectangle
        ' The fractional width and height let seven columns and six rows fill the area exactly.
        ' For example, a 700 by 620 area gives w = 100 and h = (620 - 20) / 6 = 100. Cell 9
        ' (column 2, row 1) then sits at x = 200, y = 120.
        Dim w As Single = rcArea.Width / 7.0F
        Dim h As Single = (rcArea.Height - HEAD_HEIGHT) / 6.0F
        Dim x As Integer = rcArea.X + CInt((intCell Mod 7) * w)
        Dim y As Integer = rcArea.Y + HEAD_HEIGHT + CInt((intCell \ 7) * h)
        ' Width and height are taken from the rounded start of the next column and row, so
        ' neighbouring cells share edges with no gap. With a width of 701, cell 6 starts at
        ' CInt(600.86) = 601 and ends at 701.
        Return New Rectangle(x, y, rcArea.X + CInt(((intCell Mod 7) + 1) * w) - x, rcArea.Y + HEAD_HEIGHT + CInt(((intCell \ 7) + 1) * h) - y)
    End Function

    ''' <summary>
    ''' The day of the shown month at a grid position, or 0 outside the month.
    ''' </summary>
    Friend Function fnCellDay(ByVal intCell As Integer) As Integer
        ' Cell 0 is the Sunday of the first row. For a month starting on Wednesday (DayOfWeek 3),
        ' cell 3 gives day 1 and cell 0 gives -2.
        Dim intDay As Integer = intCell - CInt(New Date(datMonth.Year, datMonth.Month, 1).DayOfWeek) + 1
        ' Forty-two cells always suffice: a 31-day month starting on Saturday ends at cell 36.
        If intDay < 1 Or intDay > Date.DaysInMonth(datMonth.Year, datMonth.Month) Then Return 0
        Return intDay
    End Function

    ''' <summary>
    ''' Finds the day under a point, whether the point is on its header strip, and the item under it.
    ''' </summary>
    Private Function fnHitTest(ByVal pt As Point, ByRef blnHeader As Boolean, ByRef ciItem As CalItem) As Integer
        blnHeader = False : ciItem = Nothing
        ' A point in the weekday header row lies in no cell, so the loop ends and returns 0.
        For intCell As Integer = 0 To 41
            Dim rc As Rectangle = fnCellRect(ClientRectangle, intCell)
            If rc.Contains(pt) Then
                Dim intDay As Integer = fnCellDay(intCell)
                If intDay = 0 Then Return 0
                blnHeader = pt.Y < rc.Y + DAY_HEIGHT
                ' This is the row index below the day strip. A cell at y 120 and a point at y 170
                ' give (170 - 120 - 16) \ 16 = 2, the third item. Inside the strip the value is
                ' negative, which the header test excludes.
                Dim intIndex As Integer = (pt.Y - rc.Y - DAY_HEIGHT) \ ITEM_HEIGHT
                ' An index past the last item leaves ciItem as Nothing, but the day is still
                ' returned.
                If Not blnHeader AndAlso lstItems.ContainsKey(intDay) AndAlso intIndex < lstItems(intDay).Count Then ciItem = lstItems(intDay)(intIndex)
                Return intDay
            End If
        Next
        Return 0
    End Function

    Private Sub sbDrawCalendar(ByVal g As Graphics, ByVal rcArea As Rectangle)
        Dim arWeek() As String = {"일", "월", "화", "수", "목", "금", "토"}
        g.FillRectangle(Brushes.White, rcArea)
        For i As Integer = 0 To 6
            Dim rc As Rectangle = fnCellRect(rcArea, i)
            ' Header cells take x and width from the first grid row, so the weekday names line up
            ' with the columns.
            rc = New Rectangle(rc.X, rcArea.Y, rc.Width, HEAD_HEIGHT)
            g.FillRectangle(Brushes.WhiteSmoke, rc)
            TextRenderer.DrawText(g, arWeek(i), Font, rc, If(i = 0, Color.Red, If(i = 6, Color.Blue, Color.Black)), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        Next
        For intCell As Integer = 0 To 41
            Dim rc As Rectangle = fnCellRect(rcArea, intCell)
            Dim intDay As Integer = fnCellDay(intCell)
            ' Cells outside the month get a border but nothing else.
            g.DrawRectangle(Pens.Gainsboro, rc)
            If intDay = 0 Then Continue For
            Dim colDay As Color = If(intCell Mod 7 = 0, Color.Red, If(intCell Mod 7 = 6, Color.Blue, Color.Black))
            TextRenderer.DrawText(g, intDay.ToString, Font, New Rectangle(rc.X + 2, rc.Y, rc.Width - 4, DAY_HEIGHT), colDay, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            If Not lstItems.ContainsKey(intDay) Then Continue For
            Dim y As Integer = rc.Y + DAY_HEIGHT
            For Each ci As CalItem In lstItems(intDay)
                ' Items that do not fit are skipped. The + 1 lets the last row reach onto the
                ' cell's bottom border line.
                If y + ITEM_HEIGHT > rc.Bottom + 1 Then Exit For
                Dim rcItem As New Rectangle(rc.X + 1, y, rc.Width - 2, ITEM_HEIGHT)
                Using b As New SolidBrush(ci.Back)
                    g.FillRectangle(b, rcItem)
                End Using
                Dim x As Integer = rcItem.X + 2
                If fnSetImageList IsNot Nothing AndAlso ci.ImageIndex >= 0 AndAlso ci.ImageIndex < fnSetImageList.Images.Count Then
                    g.DrawImage(fnSetImageList.Images(ci.ImageIndex), x, y, ITEM_HEIGHT, ITEM_HEIGHT)
                    x += ITEM_HEIGHT + 2
                End If
                ' Text is right-aligned in the space left after any icon and is cut with an
                ' ellipsis when too long.
                TextRenderer.DrawText(g, ci.Text, Font, New Rectangle(x, y, rcItem.Right - x, ITEM_HEIGHT), ci.Fore, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                y += ITEM_HEIGHT
            Next
        Next
        If fnSetBorder Then g.DrawRectangle(Pens.Gray, rcArea.X, rcArea.Y, rcArea.Width - 1, rcArea.Height - 1)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' sbPrintCalendar uses the same drawing routine with the page margins.
        sbDrawCalendar(e.Graphics, ClientRectangle)
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        Dim blnHeader As Boolean, ciItem As CalItem = Nothing
        Dim intDay As Integer = fnHitTest(e.Location, blnHeader, ciItem)
        If intDay > 0 And blnHeader Then RaiseEvent CarHeaderDoubleClick(intDay)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim blnHeader As Boolean, ciItem As CalItem = Nothing
        Dim intDay As Integer = fnHitTest(e.Location, blnHeader, ciItem)
        If intDay = 0 Then Exit Sub
        ' The item menu takes priority. Otherwise, including when item events are off, the day
        ' menu opens if it is set.
        If ciItem IsNot Nothing And fnSetItemEventEnableTF And fnPopMenuCellitem IsNot Nothing Then
            fnPopMenuCellitem.Show(Me, e.Location)
        ElseIf fnPopMenuCell IsNot Nothing Then
            fnPopMenuCell.Show(Me, e.Location)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim blnHeader As Boolean, ciItem As CalItem = Nothing
        fnHitTest(e.Location, blnHeader, ciItem)
        ' With no item, or an item without a tooltip, the text is "", which clears the tooltip.
        Dim strNew As String = If(ciItem?.ToolTip, "")
        If strNew <> strTip Then
            strTip = strNew
            tipItem.SetToolTip(Me, strTip)
        End If
    End Sub

    ''' <summary>
    ''' Prints the calendar, with the month as its title, through the print preview.
    ''' </summary>
    Public Sub sbPrintCalendar()
        Using doc As New PrintDocument
            doc.DefaultPageSettings.Landscape = True
            AddHandler doc.PrintPage, Sub(s, e)
                                          Dim rc As Rectangle = e.MarginBounds
                                          Using f As New Font(Font.FontFamily, 14, FontStyle.Bold)
                                              ' The title sits at the top-left margin, and the
                                              ' grid starts 36 units below it.
                                              e.Graphics.DrawString(datMonth.ToString("yyyy년 MM월"), f, Brushes.Black, rc.X, rc.Y)
                                          End Using
                                          sbDrawCalendar(e.Graphics, New Rectangle(rc.X, rc.Y + 36, rc.Width, rc.Height - 36))
                                      End Sub
            Using dlg As New RcPrintPreviewDialog With {.Document = doc}
                dlg.ShowDialog(Me)
            End Using
        End Using
    End Sub
End Class
