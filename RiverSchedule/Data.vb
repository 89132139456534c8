Namespace Data

    ''' <summary>
    ''' One entry on the month calendar. Tag carries the caller's row; an entry that is not Focusable
    ''' (a weather icon, for example) is drawn but never selected, edited or dragged.
    ''' </summary>
    Public Class Appointment
        Public Property Tag As Object
        Public Property DateStart As DateTime
        Public Property DateEnd As DateTime
        Public Property Subject As String = ""
        Public Property Contents As String = ""
        Public Property ColorTextBrush As Brush = Brushes.Black
        Public Property ColorBlockBrush As Brush = Brushes.Gainsboro
        Public Property ColorBlockBrushLight As Brush = Brushes.White
        Public Property Focusable As Boolean = True
        Public Property IconImage As Image

        ''' <summary>
        ''' A day holds the entry from the day of DateStart through the day of DateEnd. An end at
        ''' exactly midnight after the start does not reach into that day.
        ''' </summary>
        Public Function fnOnDayTF(dtpDay As DateTime) As Boolean
            Dim dtpLast As DateTime = DateEnd.Date
            If DateEnd > DateStart AndAlso DateEnd = DateEnd.Date Then dtpLast = dtpLast.AddDays(-1)
            If dtpLast < DateStart.Date Then dtpLast = DateStart.Date
            Return dtpDay.Date >= DateStart.Date AndAlso dtpDay.Date <= dtpLast
        End Function
    End Class

    Public Class AppointmentList
        Inherits List(Of Appointment)

        ''' <summary>
        ''' Orders the entries by start; entries with the same start keep the order they were added in.
        ''' </summary>
        Public Sub SortAppointments()
            Dim arrSorted As List(Of Appointment) = Me.OrderBy(Function(a) a.DateStart).ToList()
            Me.Clear()
            Me.AddRange(arrSorted)
        End Sub

        ''' <summary>
        ''' The entries one day holds, in list order.
        ''' </summary>
        Public Function fnGetDayAppointments(dtpDay As DateTime) As List(Of Appointment)
            Return Me.Where(Function(a) a.fnOnDayTF(dtpDay)).ToList()
        End Function
    End Class

    Public Class Holiday
        Public Property DateStart As DateTime
        Public Property Subject As String = ""
        Public Property ForeColorBrush As Brush = Brushes.OrangeRed

        Public Sub New()
        End Sub

        Public Sub New(dtpDate As DateTime, strSubject As String, brsForeColor As Brush)
            DateStart = dtpDate
            Subject = strSubject
            ForeColorBrush = brsForeColor
        End Sub
    End Class

    Public Class HolidayList
        Inherits List(Of Holiday)

        ''' <summary>
        ''' The holidays falling on one day (a fixed date and a server row may both name it).
        ''' </summary>
        Public Function fnGetDayHolidays(dtpDay As DateTime) As List(Of Holiday)
            Return Me.Where(Function(h) h.DateStart.Date = dtpDay.Date).ToList()
        End Function
    End Class

End Namespace
