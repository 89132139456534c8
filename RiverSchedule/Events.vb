Namespace Events

    ''' <summary>
    ''' A double click on a day's free space: Date is that day (midnight).
    ''' </summary>
    Public Class AppointmentCreateEventArgs
        Inherits EventArgs
        Public Property [Date] As DateTime?
        Public Sub New(dtpDate As DateTime?)
            [Date] = dtpDate
        End Sub
    End Class

    Public Class AppointmentEditEventArgs
        Inherits EventArgs
        Public Property Appointment As Data.Appointment
        Public Sub New(appt As Data.Appointment)
            Appointment = appt
        End Sub
    End Class

    ''' <summary>
    ''' An entry dropped on another day: NewDate is that day at the entry's own start time.
    ''' The entry itself is left as it was; the caller saves the move and reloads.
    ''' </summary>
    Public Class AppointmentMoveEventArgs
        Inherits EventArgs
        Public Property Appointment As Data.Appointment
        Public Property NewDate As DateTime
        Public Sub New(appt As Data.Appointment, dtpNewDate As DateTime)
            Appointment = appt
            NewDate = dtpNewDate
        End Sub
    End Class

    ''' <summary>
    ''' A click on a day: the day runs from DateStart to DateEnd (the next midnight).
    ''' </summary>
    Public Class SlotEventArgs
        Inherits EventArgs
        Public Property DateStart As DateTime
        Public Property DateEnd As DateTime
        Public Sub New(dtpStart As DateTime, dtpEnd As DateTime)
            DateStart = dtpStart
            DateEnd = dtpEnd
        End Sub
    End Class

End Namespace
