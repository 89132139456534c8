Imports System.ComponentModel

''' <summary>
''' A date or period picker with step and quick buttons. The view mode decides what the start and
''' end dates cover: a free period (start ~ end), one day, one calendar month or one calendar year.
''' Dates are handed out as "yyyy-MM-dd" text. DateValueChanged is raised for the user's changes
''' and for a view mode change on a shown control, not for the fnSet* setters.
''' </summary>
<DefaultEvent("DateValueChanged")>
Public Class rcDateTermSearch
    Inherits UserControl

    ''' <summary>
    ''' The four kinds come first; every other name is one of them, as its screen reads the dates.
    ''' </summary>
    Public Enum ViewMode
        Term = 0
        Day = 1
        Month = 2
        Year = 3
        Period = Term
        Terms = Term
        TermDay = Term
        Daily = Term
        Appointment = Term
        Lastmonth = 4   ' a period, from a month ago to today
        FastDate = Term
        One = Term
        MonthView = Term
        eDay = Term
        eMonth = Term
        YearMonthTerm = Term
        AnyDay = Day
        FastToday = Day
        DateTime = Day
        YearQuarterMonthDayTf = Day
        [Date] = Month
        modeMonth = Month
        ePeriod = Month
        SCHEDULE = Month
        YearMonth = Month
        None = Month
    End Enum

    Public Event DateValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private vmMode As ViewMode = ViewMode.Term
    Private datStart As Date = Today
    Private datEnd As Date = Today
    Private blnFastView As Boolean = False
    Private blnSetting As Boolean = False

    Private pnlMain As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Margin = New Padding(0)}
    Private btnPrev As New Button With {.Text = "◀", .Width = 24}
    Private dtpStart As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .Width = 96}
    Private lblTilde As New Label With {.Text = "~", .AutoSize = True, .Margin = New Padding(0, 6, 0, 0)}
    Private dtpEnd As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 96}
    Private btnNext As New Button With {.Text = "▶", .Width = 24}
    Private btnToday As New Button With {.Width = 48}
    Private btnMonth As New Button With {.Text = "1개월", .Width = 44}

    Public Sub New()
        For Each ctl As Control In New Control() {btnPrev, dtpStart, lblTilde, dtpEnd, btnNext, btnToday, btnMonth}
            If TypeOf ctl Is Button Then ctl.Margin = New Padding(1, 0, 1, 0) : ctl.Height = 23
            If TypeOf ctl Is DateTimePicker Then ctl.Margin = New Padding(1, 0, 1, 0)
            pnlMain.Controls.Add(ctl)
        Next
        Controls.Add(pnlMain)
        AddHandler dtpStart.ValueChanged, AddressOf dtpStart_ValueChanged
        AddHandler dtpEnd.ValueChanged, AddressOf dtpEnd_ValueChanged
        AddHandler btnPrev.Click, Sub() sbStep(-1)
        AddHandler btnNext.Click, Sub() sbStep(1)
        AddHandler btnToday.Click, Sub() sbFast(0)
        AddHandler btnMonth.Click, Sub() sbFast(1)
        sbRefreshView()
    End Sub

    ''' <summary>
    ''' The kind a view mode belongs to: Term, Day, Month or Year.
    ''' </summary>
    Friend Shared Function fnKind(ByVal vm As ViewMode) As ViewMode
        If vm > ViewMode.Year Then Return ViewMode.Term
        Return vm
    End Function

    Public Property fnSetViewMode As ViewMode
        Get
            Return vmMode
        End Get
        Set(value As ViewMode)
            Dim strOld As String = fnGetPrintDate()
            vmMode = value
            If value = ViewMode.Lastmonth Then datStart = Today.AddMonths(-1) : datEnd = Today
            sbRefreshView()
            If IsHandleCreated And strOld <> fnGetPrintDate() Then RaiseEvent DateValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' Shows the quick buttons (today and the last month for a period; the current day, month or year
    ''' otherwise).
    ''' </summary>
    Public Property fnSetFastDateView As Boolean
        Get
            Return blnFastView
        End Get
        Set(value As Boolean)
            blnFastView = value
            sbRefreshView()
        End Set
    End Property

    Public WriteOnly Property fnSetStartDate As Date
        Set(value As Date)
            datStart = value.Date
            sbRefreshView()
        End Set
    End Property

    Public WriteOnly Property fnSetEndDate As Date
        Set(value As Date)
            datEnd = value.Date
            sbRefreshView()
        End Set
    End Property

    ''' <summary>
    ''' Period from the first to the last day of the current month.
    ''' </summary>
    Public Sub fnSetDateThisMonth()
        datStart = New Date(Today.Year, Today.Month, 1)
        datEnd = datStart.AddMonths(1).AddDays(-1)
        sbRefreshView()
    End Sub

    Private Function fnStart() As Date
        Select Case fnKind(vmMode)
            Case ViewMode.Month : Return New Date(datStart.Year, datStart.Month, 1)
            Case ViewMode.Year : Return New Date(datStart.Year, 1, 1)
            Case Else : Return datStart
        End Select
    End Function

    Private Function fnEnd() As Date
        Select Case fnKind(vmMode)
            Case ViewMode.Day : Return datStart
            Case ViewMode.Month : Return New Date(datStart.Year, datStart.Month, 1).AddMonths(1).AddDays(-1)
            Case ViewMode.Year : Return New Date(datStart.Year, 12, 31)
            Case Else : Return datEnd
        End Select
    End Function

    Public Function fnGetStartDate() As String
        Return fnStart.ToString("yyyy-MM-dd")
    End Function

    Public Function fnGetEndDate() As String
        Return fnEnd.ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' The period as print subtitles show it.
    ''' </summary>
    Public Function fnGetPrintDate() As String
        Select Case fnKind(vmMode)
            Case ViewMode.Day : Return fnStart.ToString("yyyy-MM-dd")
            Case ViewMode.Month : Return fnStart.ToString("yyyy년 MM월")
            Case ViewMode.Year : Return fnStart.ToString("yyyy년")
            Case Else : Return fnGetStartDate() & " ~ " & fnGetEndDate()
        End Select
    End Function

    Private Sub sbRefreshView()
        Dim vk As ViewMode = fnKind(vmMode)
        blnSetting = True
        dtpStart.CustomFormat = If(vk = ViewMode.Month, "yyyy년 MM월", If(vk = ViewMode.Year, "yyyy년", "yyyy-MM-dd"))
        dtpStart.Value = datStart
        dtpEnd.Value = datEnd
        blnSetting = False
        btnPrev.Visible = vk <> ViewMode.Term
        btnNext.Visible = vk <> ViewMode.Term
        lblTilde.Visible = vk = ViewMode.Term
        dtpEnd.Visible = vk = ViewMode.Term
        btnToday.Visible = blnFastView
        btnToday.Text = If(vk = ViewMode.Month, "이번달", If(vk = ViewMode.Year, "올해", "오늘"))
        btnMonth.Visible = blnFastView And vk = ViewMode.Term
    End Sub

    Private Sub sbChanged()
        sbRefreshView()
        RaiseEvent DateValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Moves a day, month or year back or forward.
    ''' </summary>
    Friend Sub sbStep(ByVal intStep As Integer)
        Select Case fnKind(vmMode)
            Case ViewMode.Month : datStart = datStart.AddMonths(intStep)
            Case ViewMode.Year : datStart = datStart.AddYears(intStep)
            Case Else : datStart = datStart.AddDays(intStep)
        End Select
        datEnd = datStart
        sbChanged()
    End Sub

    ''' <summary>
    ''' The quick buttons: the period ends today and starts intMonths months before it (0 for today
    ''' alone, which in a day, month or year view is the current one).
    ''' </summary>
    Friend Sub sbFast(ByVal intMonths As Integer)
        datEnd = Today
        datStart = Today.AddMonths(-intMonths)
        sbChanged()
    End Sub

    Private Sub dtpStart_ValueChanged(sender As Object, e As EventArgs)
        If blnSetting Then Exit Sub
        datStart = dtpStart.Value.Date
        If fnKind(vmMode) <> ViewMode.Term Or datEnd < datStart Then datEnd = datStart
        sbChanged()
    End Sub

    Private Sub dtpEnd_ValueChanged(sender As Object, e As EventArgs)
        If blnSetting Then Exit Sub
        datEnd = dtpEnd.Value.Date
        If datStart > datEnd Then datStart = datEnd
        sbChanged()
    End Sub
End Class
