Imports Xunit
Imports RiverControl

Public Class RiverControlDateTermSearchTests
    ''' <summary>
    ''' Builds a picker in the given mode, then sets a start that carries a time of day (15:30) and
    ''' an end in the next month, so each mode's test can show how the picker trims or widens that
    ''' raw range.
    ''' </summary>
    Private Shared Function fnPicker(vm As rcDateTermSearch.ViewMode) As rcDateTermSearch
        Dim dtp As New rcDateTermSearch With {.fnSetViewMode = vm}
        dtp.fnSetStartDate = New Date(2024, 2, 10, 15, 30, 0)
        dtp.fnSetEndDate = New Date(2024, 3, 5)
        Return dtp
    End Function

    ''' <summary>
    ''' Each row runs the same raw range (10 Feb 15:30 to 5 Mar) through one mode. Term keeps both
    ''' dates and drops the time, and Day collapses to the start day. Month widens to 1–29 Feb,
    ''' because 2024 is a leap year, and Year widens to the whole of 2024. The printed label follows
    ''' the mode.
    ''' </summary>
    <Theory>
    <InlineData(rcDateTermSearch.ViewMode.Term, "2024-02-10", "2024-03-05", "2024-02-10 ~ 2024-03-05")>
    <InlineData(rcDateTermSearch.ViewMode.Day, "2024-02-10", "2024-02-10", "2024-02-10")>
    <InlineData(rcDateTermSearch.ViewMode.Month, "2024-02-01", "2024-02-29", "2024년 02월")>
    <InlineData(rcDateTermSearch.ViewMode.Year, "2024-01-01", "2024-12-31", "2024년")>
    Public Sub ViewModeDecidesTheRangeHandedOut(vm As rcDateTermSearch.ViewMode, strStart As String, strEnd As String, strPrint As String)
        Dim dtp As rcDateTermSearch = fnPicker(vm)
        Assert.Equal(strStart, dtp.fnGetStartDate)
        Assert.Equal(strEnd, dtp.fnGetEndDate)
        Assert.Equal(strPrint, dtp.fnGetPrintDate)
    End Sub

    <Fact>
    Public Sub StepMovesByTheViewUnitAndOnlyUserChangesRaiseDateValueChanged()
        Dim dtp As rcDateTermSearch = fnPicker(rcDateTermSearch.ViewMode.Month)
        Dim intRaised As Integer = 0
        AddHandler dtp.DateValueChanged, Sub(s, e) intRaised += 1
        ' Setting the start from code must not raise DateValueChanged: the count stays 0 even
        ' though the date moves back to 31 Jan.
        dtp.fnSetStartDate = New Date(2024, 1, 31)
        Assert.Equal(0, intRaised)

        ' One step in Month mode moves from January to February and raises the event once. The
        ' end, 2024-02-29, shows the month's last day is worked out again rather than carried over
        ' from the 31st.
        dtp.sbStep(1)
        Assert.Equal(1, intRaised)
        Assert.Equal("2024-02-01", dtp.fnGetStartDate)
        Assert.Equal("2024-02-29", dtp.fnGetEndDate)
    End Sub

    <Fact>
    Public Sub ThisMonthCoversTheWholeCurrentMonth()
        Dim dtp As New rcDateTermSearch
        dtp.fnSetDateThisMonth()
        ' The expected bounds come from Today: the first of the month, and one month later minus
        ' one day for the last, e.g. 1 Mar gives 31 Mar.
        Dim datFirst As New Date(Today.Year, Today.Month, 1)
        Assert.Equal(datFirst.ToString("yyyy-MM-dd"), dtp.fnGetStartDate)
        Assert.Equal(datFirst.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd"), dtp.fnGetEndDate)
    End Sub
End Class

Public Class RiverControlSwitchTests
    ''' <summary>
    ''' Subclass that exposes the protected OnMouseClick, so a test can click at a chosen x (y fixed
    ''' at 5) without showing a window.
    ''' </summary>
    Private Class ClickSwitch
        Inherits rcSwitch
        Public Sub ClickAt(x As Integer)
            OnMouseClick(New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0))
        End Sub
    End Class

    <Fact>
    Public Sub CheckedIsTheOnPositionAndChangesRaiseCheckedChangedOnce()
        Dim sw As New rcSwitch
        Dim intRaised As Integer = 0
        AddHandler sw.CheckedChanged, Sub() intRaised += 1
        ' A new switch starts checked. Writing False twice raises CheckedChanged only once, and
        ' Selected and Checked read the same state, so setting Selected also raises the event.
        Assert.True(sw.Checked)

        sw.Checked = False
        sw.Checked = False
        Assert.Equal(SS_SELECTED.ST_UNSELECTED, sw.Selected)
        Assert.Equal(1, intRaised)

        sw.Selected = SS_SELECTED.ST_SELECTED
        Assert.True(sw.Checked)
        Assert.Equal(2, intRaised)
    End Sub

    <Fact>
    Public Sub MiddlePositionNeedsThe3rdStatus()
        Dim sw As New rcSwitch
        ' Without fn3rdStatus the middle value is refused and the switch ends unselected. With it,
        ' ST_3RD holds and Checked reads False; turning fn3rdStatus off again drops the switch to
        ' ST_UNSELECTED.
        sw.Selected = SS_SELECTED.ST_3RD
        Assert.Equal(SS_SELECTED.ST_UNSELECTED, sw.Selected)

        sw.fn3rdStatus = True
        sw.Selected = SS_SELECTED.ST_3RD
        Assert.Equal(SS_SELECTED.ST_3RD, sw.Selected)
        Assert.False(sw.Checked)

        sw.fn3rdStatus = False
        Assert.Equal(SS_SELECTED.ST_UNSELECTED, sw.Selected)
    End Sub

    ''' <summary>
    ''' On a 151-pixel switch with two segments, x 10 lands on the selected side and x 100 on the
    ''' unselected one. With three segments, x 10, 75 and 140 hit the selected, middle and
    ''' unselected segments.
    ''' </summary>
    <Theory>
    <InlineData(False, 10, SS_SELECTED.ST_SELECTED)>
    <InlineData(False, 100, SS_SELECTED.ST_UNSELECTED)>
    <InlineData(True, 10, SS_SELECTED.ST_SELECTED)>
    <InlineData(True, 75, SS_SELECTED.ST_3RD)>
    <InlineData(True, 140, SS_SELECTED.ST_UNSELECTED)>
    Public Sub ClickSelectsTheSegmentUnderThePointer(bln3rd As Boolean, x As Integer, expected As SS_SELECTED)
        Dim sw As New ClickSwitch With {.Size = New Size(151, 24), .fn3rdStatus = bln3rd}
        ' Starts unchecked when the click should select, and checked otherwise, so the click must
        ' actually move the state for the assertion to pass.
        sw.Checked = expected <> SS_SELECTED.ST_SELECTED
        sw.ClickAt(x)
        Assert.Equal(expected, sw.Selected)
    End Sub
End Class

Public Class RiverControlPhoneBoxTests
    ''' <summary>
    ''' The last four digits always form the final part and the rest splits into area and middle.
    ''' With intAreaLen 0 the area length comes from the prefix, e.g. "021234567" gives 02 | 123 |
    ''' 4567, and a 1588 number has no middle part. Three digits come back unchanged.
    ''' </summary>
    <Theory>
    <InlineData("01012345678", 0, "010-1234-5678")>
    <InlineData("021234567", 0, "02-123-4567")>
    <InlineData("0311234567", 0, "031-123-4567")>
    <InlineData("15881234", 0, "1588-1234")>
    <InlineData("15881234", 4, "1588-1234")>
    <InlineData("010", 0, "010")>
    Public Sub DashesSplitAreaMiddleAndLastFour(strDigits As String, intAreaLen As Integer, expected As String)
        Assert.Equal(expected, rcPhoneBox.fnFormatDash(strDigits, intAreaLen))
    End Sub

    <Fact>
    Public Sub NumberIsSplitIntoTheListedAreaNumber()
        ' In Phone mode "02" is taken as the listed area number. fnGetNumber without an argument
        ' matches False (no dashes), and Text still holds all nine digits.
        Dim ph As New rcPhoneBox With {.fnSetAreaNumberType = rcPhoneBox.NumberType.Phone}
        ph.fnSetNumber = "02-123-4567"
        Assert.Equal("021234567", ph.fnGetNumber())
        Assert.Equal("021234567", ph.fnGetNumber(False))
        Assert.Equal("02-123-4567", ph.fnGetNumber(True))
        Assert.Equal("021234567", ph.Text)

        ' 02 is not in the SMS list, so the whole number stays in the box.
        ph.fnSetAreaNumberType = rcPhoneBox.NumberType.SMS
        Assert.Equal("021234567", ph.fnGetNumber())
        Assert.Equal("02-123-4567", ph.fnGetNumber(True))
    End Sub

    <Fact>
    Public Sub RepresentativeNumberTypedInTheBoxIsReported()
        ' With the area list off and the WIDE type, a typed 1588 number reports as representative.
        ' Once the list is on, fnGetNumber still gives all eight digits but the flag reads False,
        ' and a mobile number does not set it.
        Dim ph As New rcPhoneBox With {.fnSetAreaNumberTF = False, .fnSetAreaNumberType = rcPhoneBox.NumberType.WIDE}
        ph.fnSetNumber = "1588-1234"
        Assert.True(ph.fnGetWideRepNumberTF)

        ' Picked from the list, only the last four digits are typed.
        ph.fnSetAreaNumberTF = True
        Assert.Equal("15881234", ph.fnGetNumber())
        Assert.False(ph.fnGetWideRepNumberTF)

        ph.fnSetNumber = "01012345678"
        Assert.False(ph.fnGetWideRepNumberTF)
    End Sub
End Class

Public Class RiverControlCheckBoxTests
    <Fact>
    Public Sub EventEnabledFalseMutesCheckedChanged()
        ' With EventEnabled False the value still changes, but the handler is not called, so the
        ' count stays at 1.
        Dim chk As New rcCheckBox
        Dim intRaised As Integer = 0
        AddHandler chk.CheckedChanged, Sub() intRaised += 1
        chk.Checked = True
        Assert.Equal(1, intRaised)

        chk.EventEnabled = False
        chk.Checked = False
        Assert.False(chk.Checked)
        Assert.Equal(1, intRaised)
    End Sub
End Class
