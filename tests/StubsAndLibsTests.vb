Imports System.IO
Imports System.Reflection
Imports RiverSchedule
Imports Xunit

' The maker's RiverSchedule library (the rules it carries for its calendars) and the program's own code
' over the outside stand-ins: KsNetPrint over the KSNET terminal (stubs/ksnetcomm) and FUNC_CID over the
' KT caller-ID control (stubs/CallerId).

Public Class RiverScheduleTests

    ''' <summary>
    ''' Each case gives a day, the Sunday the view opens on and its number of week rows, and the
    ''' cases fit rows = ceiling((days before the first + days in the month) / 7). December 2026
    ''' starts on a Tuesday, so the view opens on Nov 29, and 2 + 31 = 33 days need 5 rows. February
    ''' 2026 starts on a Sunday, so it opens on the first, and 28 days fill exactly 4 rows. August
    ''' 2026 starts on a Saturday, so 6 + 31 = 37 days need 6 rows.
    ''' </summary>
    <Theory>
    <InlineData("2026-12-15", "2026-11-29", 5)>
    <InlineData("2026-02-10", "2026-02-01", 4)>
    <InlineData("2026-08-31", "2026-07-26", 6)>
    Public Sub MonthViewRunsFromTheSundayBeforeTheFirstInWholeWeeks(strDay As String, strStart As String, intWeeks As Integer)
        ' The day passed in is mid-month or month end, so the result depends on its month and not
        ' on the day itself.
        Assert.Equal(Date.Parse(strStart), MonthScheduleControl.fnGetViewStartDate(Date.Parse(strDay)))
        Assert.Equal(intWeeks, MonthScheduleControl.fnGetViewWeeks(Date.Parse(strDay)))
    End Sub

    ''' <summary>
    ''' An entry belongs to each day its span touches, but an end exactly at midnight does not reach
    ''' into that day. So late (23:30 to 00:30) shows on both the 14th and the 15th, toMidnight
    ''' shows only on the 14th, and the zero-length sameDay at midnight shows on the 15th.
    ''' </summary>
    <Fact>
    Public Sub DayHoldsEntriesFromTheirStartDayThroughTheirEndDay()
        Dim lst As New Data.AppointmentList
        Dim late As New Data.Appointment With {.DateStart = #12/14/2026 23:30#, .DateEnd = #12/15/2026 00:30#}
        Dim toMidnight As New Data.Appointment With {.DateStart = #12/14/2026 23:00#, .DateEnd = #12/15/2026#}
        Dim sameDay As New Data.Appointment With {.DateStart = #12/15/2026#, .DateEnd = #12/15/2026#}
        lst.AddRange({late, toMidnight, sameDay})

        ' Results keep the list's order, because Assert.Equal compares the sequences element by
        ' element.
        Assert.Equal({late, toMidnight}, lst.fnGetDayAppointments(#12/14/2026#))
        ' The 10:00 in the argument is ignored, and only its date picks the day.
        Assert.Equal({late, sameDay}, lst.fnGetDayAppointments(#12/15/2026 10:00#))
        Assert.Empty(lst.fnGetDayAppointments(#12/16/2026#))
    End Sub

    ''' <summary>
    ''' The sort must be stable: weather and pay share a start, so they keep their added order once
    ''' early has moved to the front.
    ''' </summary>
    <Fact>
    Public Sub SortOrdersByStartAndKeepsTheAddedOrderOfEqualStarts()
        Dim weather As New Data.Appointment With {.DateStart = #12/3/2026#, .Subject = "맑음"}
        Dim pay As New Data.Appointment With {.DateStart = #12/3/2026#, .Subject = "150,000"}
        Dim early As New Data.Appointment With {.DateStart = #12/1/2026#, .Subject = "early"}
        Dim lst As New Data.AppointmentList From {weather, pay, early}
        lst.SortAppointments()
        Assert.Equal({"early", "맑음", "150,000"}, lst.Select(Function(a) a.Subject))
    End Sub

    ''' <summary>
    ''' Setting Date to another day of the shown month, even with a time, leaves DateSelected alone,
    ''' while a day in another month replaces it with that date.
    ''' </summary>
    <Fact>
    Public Sub NewMonthMovesTheSelectedDayOnlyWhenItLeavesTheMonth()
        Dim cal As New MonthScheduleControl
        cal.Date = #3/10/2020#
        Assert.Equal(#3/10/2020#, cal.DateSelected)
        cal.Date = #3/25/2020 10:00#
        Assert.Equal(#3/10/2020#, cal.DateSelected)
        cal.Date = #4/5/2020#
        Assert.Equal(#4/5/2020#, cal.DateSelected)
    End Sub

    ' The control as the screens use it: painted once, then clicked and dragged with the mouse.
    Private Class ProbeCalendar
        Inherits MonthScheduleControl
        ''' <summary>
        ''' Paints onto an offscreen bitmap the size of the control; the tests hit-test only after
        ''' this paint, so fnGetDateAt and fnGetAppointmentAt work on the layout it produced.
        ''' </summary>
        Public Sub PaintOnce()
            Using bmp As New Bitmap(Width, Height), g As Graphics = Graphics.FromImage(bmp)
                OnPaint(New PaintEventArgs(g, ClientRectangle))
            End Using
        End Sub
        ''' <summary>
        ''' Scans the control in 5-pixel steps, row by row, and returns the first point that is in
        ''' the given day's cell but not on an entry, so a click lands on empty cell space rather
        ''' than at the center; a day outside the view throws.
        ''' </summary>
        Public Function fnCenter(dtpDay As Date) As Point
            For y As Integer = 0 To Height - 1 Step 5
                For x As Integer = 0 To Width - 1 Step 5
                    If fnGetDateAt(New Point(x, y)) = dtpDay AndAlso fnGetAppointmentAt(New Point(x, y)) Is Nothing Then Return New Point(x, y)
                Next
            Next
            Throw New Exception("day not shown")
        End Function
        ''' <summary>
        ''' Calls the protected mouse handlers directly with a left-button event whose click count
        ''' is intClicks (2 for the double-click case); an unknown strWhat does nothing.
        ''' </summary>
        Public Sub Mouse(strWhat As String, pt As Point, Optional intClicks As Integer = 1)
            Dim e As New MouseEventArgs(MouseButtons.Left, intClicks, pt.X, pt.Y, 0)
            Select Case strWhat
                Case "down" : OnMouseDown(e)
                Case "move" : OnMouseMove(e)
                Case "up" : OnMouseUp(e)
                Case "double" : OnMouseDoubleClick(e)
            End Select
        End Sub
    End Class

    ''' <summary>
    ''' weather is not focusable, so clicking it acts as a click on its day: a slot selection for
    ''' the 14th and, on double-click, a create request at midnight. plan is focusable, so clicks
    ''' select it and a double-click edits it. The final drag raises selected again on its
    ''' mouse-down, then a move to the 17th that keeps plan's 09:30 time.
    ''' </summary>
    <Fact>
    Public Sub ClicksSelectCreateEditAndDragMovesToTheNewDayAtTheSameTime()
        ' At 700 by 600 pixels every December week row is drawn, so fnCenter finds each day used
        ' below.
        Dim cal As New ProbeCalendar With {.Size = New Size(700, 600)}
        cal.Date = #12/1/2026#
        Dim plan As New Data.Appointment With {.DateStart = #12/14/2026 09:30#, .DateEnd = #12/14/2026 10:30#, .Subject = "09:30 회의", .Tag = "row"}
        Dim weather As New Data.Appointment With {.DateStart = #12/14/2026#, .DateEnd = #12/14/2026#, .Subject = "맑음", .Focusable = False}
        cal.Appointments = New Data.AppointmentList From {weather, plan}
        cal.PaintOnce()
        Dim log As New List(Of String)
        AddHandler cal.SlotSelected, Sub(s, e) log.Add("slot " & e.DateStart.ToString("MM-dd"))
        AddHandler cal.AppointmentSelected, Sub(s, e) log.Add("selected " & e.Appointment.Subject)
        AddHandler cal.AppointmentCreate, Sub(s, e) log.Add("create " & e.Date.Value.ToString("MM-dd HH:mm"))
        AddHandler cal.AppointmentEdit, Sub(s, e) log.Add("edit " & e.Appointment.Subject)
        AddHandler cal.AppointmentMove, Sub(s, e) log.Add("move " & e.NewDate.ToString("MM-dd HH:mm"))

        ' Scans every pixel in reading order (i Mod 700 is x, i \ 700 is y) for the first point
        ' whose hit test returns this very entry, compared by reference with Is.
        Dim ptWeather As Point = Enumerable.Range(0, 700 * 600).Select(Function(i) New Point(i Mod 700, i \ 700)).First(Function(p) cal.fnGetAppointmentAt(p) Is weather)
        Dim ptPlan As Point = Enumerable.Range(0, 700 * 600).Select(Function(i) New Point(i Mod 700, i \ 700)).First(Function(p) cal.fnGetAppointmentAt(p) Is plan)
        ' Each double-click follows a down and an up at the same point and carries a click count
        ' of 2, the order in which real mouse input arrives.
        cal.Mouse("down", ptWeather) : cal.Mouse("up", ptWeather) : cal.Mouse("double", ptWeather, 2)
        cal.Mouse("down", cal.fnCenter(#12/3/2026#)) : cal.Mouse("up", cal.fnCenter(#12/3/2026#))
        cal.Mouse("down", ptPlan) : cal.Mouse("up", ptPlan) : cal.Mouse("double", ptPlan, 2)
        ' A drag is a down on the entry, a move to a free point of the 17th and an up there.
        cal.Mouse("down", ptPlan) : cal.Mouse("move", cal.fnCenter(#12/17/2026#)) : cal.Mouse("up", cal.fnCenter(#12/17/2026#))

        Assert.Equal({"slot 12-14", "create 12-14 00:00", "slot 12-03", "selected 09:30 회의", "edit 09:30 회의", "selected 09:30 회의", "move 12-17 09:30"}, log)
        ' The drop also selects the target day.
        Assert.Equal(#12/17/2026#, cal.DateSelected)
        ' The control only reports the move: plan's start stays unchanged, since no
        ' AppointmentMove handler here changes it.
        Assert.Equal(#12/14/2026 09:30#, plan.DateStart)
    End Sub

End Class

' 통계 › 회원 통계 › 월별 현황 over the chart stand-in (stubs/DataVisualization): BackgroundWorker1 refills
' Chart3 (ucStatusMember.UpdateList_MemberMonthly) while the window keeps painting it.
<Collection("DataServer")>
Public Class StatusChartTests
    ''' <summary>
    ''' Each of sixty refresh clicks starts BackgroundWorker1 again, while the inner loop keeps
    ''' repainting Chart3 and pumping messages until the worker finishes, so paints run while the
    ''' series is being refilled.
    ''' </summary>
    <Fact>
    Public Sub MonthlyChartPaintsWhileTheWorkerFillsIt()
        GalnoZo.VARS.VARS_LOGIN_USER_KEY = 150   ' statfit
        ' A paint that throws reaches Application.ThreadException (a dialog in the program).
        Dim errors As New List(Of Exception)
        ' Exceptions thrown on the UI thread during DoEvents go to Application.ThreadException
        ' rather than failing the test, so they are collected here and checked at the end.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, onError
        ' The host form is shown so the control gets real handles and painting and DoEvents act on
        ' it.
        Using host As New Form With {.Width = 1300, .Height = 800}
            Dim uc As New GalnoZo.ucStatusMember With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            host.Show()
            uc.dtpMonthlyDate.fnSetStartDate = New Date(2025, 3, 1)
            uc.TabControl1.SelectedTab = uc.TabPage4
            For i As Integer = 1 To 60
                Do
                    ' Refresh paints at once, and the loop body runs at least once even when the
                    ' worker is idle.
                    uc.Chart3.Refresh()
                    Application.DoEvents()
                Loop While uc.BackgroundWorker1.IsBusy
                ' OnClick is protected on Control, so reflection with NonPublic is needed to raise
                ' the button's Click as a user click would.
                GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(uc.btnMonthlyRefresh, {EventArgs.Empty})
            Next
            ' Waits out the worker started by the last click before the chart is checked.
            Do While uc.BackgroundWorker1.IsBusy
                Application.DoEvents()
            Loop
            ' With the month range starting in March 2025, the refilled series must end with 12
            ' points.
            Assert.Equal(12, uc.Chart3.Series("Series1").Points.Count)
        End Using
        ' The handler is removed before the assertion so that it does not collect errors from
        ' later tests.
        RemoveHandler Application.ThreadException, onError
        Assert.Empty(errors)
    End Sub
End Class

''' <summary>
''' xUnit builds a new instance for each test, so each test gets its own log and receipt paths and
''' an empty messages list.
''' </summary>
<Collection("DataService")>
Public Class KsNetPrintTests
    Implements IDisposable
    Private ReadOnly strLog As String = Path.Combine(Path.GetTempPath(), "ksnet_test_" & Guid.NewGuid().ToString("N") & ".log")
    ''' <summary>
    ''' ChangeExtension swaps only the last extension: ksnet_test_x.log becomes
    ''' ksnet_test_x.receipt.txt in the same folder.
    ''' </summary>
    Private ReadOnly strReceipt As String = Path.ChangeExtension(strLog, ".receipt.txt")
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        ' The terminal library writes its log and receipt to the files these process-wide
        ' variables name; fnLogLines and the receipt checks read them from there.
        Environment.SetEnvironmentVariable("KSNET_LOG", strLog)
        Environment.SetEnvironmentVariable("KSNET_RECEIPT", strReceipt)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' File.Delete does nothing for a file that was never written, such as the receipt in tests
        ' that print nothing.
        File.Delete(strLog)
        File.Delete(strReceipt)
    End Sub

    ' Data service rows: the first column is the scalar the code reads (slip count, new KSCAT key);
    ' the others are the company's receipt settings.
    Private Const REPLY As String = "<NewDataSet><item><Key>7</Key><KsComTitle>엔트로짐</KsComTitle><KsComName>홍길동</KsComName>" &
        "<KsComNum>123-45-67890</KsComNum><KsComTel>02-000-0000</KsComTel><KsComAddr>서울</KsComAddr><KsPrintRefundMent /><KsPrintReceiptMent />" &
        "<KsPrintComTF>False</KsPrintComTF><KsPrintMemberTF>False</KsPrintMemberTF><KsPrintPayServiceTF>False</KsPrintPayServiceTF>" &
        "<KsPrintPointTF>False</KsPrintPointTF><KsPrintBarCodeTF>False</KsPrintBarCodeTF><KsPrintBarCodeType>0</KsPrintBarCodeType><KsSignType>X</KsSignType>" &
        "<MemberNo>1001</MemberNo><MemberName>김회원</MemberName><MemberPoint>0</MemberPoint><Mobile>01012345678</Mobile><CardNumber /></item></NewDataSet>"

    ''' <summary>
    ''' blnReqDiv True asks for an approval (logged as 0200) and False for a cancellation (logged as
    ''' 0420), which needs the original approval number and date. The call runs under fnAnswering so
    ''' a box it opens cannot block the test.
    ''' </summary>
    Private Function fnReq(ks As GalnoZo.KsNetPrint, blnReqDiv As Boolean, lngAmount As Long, Optional strAuthNum As String = "", Optional strAuthDate As String = "") As String
        Return fnAnswering(Function() ks.fnKsNetReq(True, blnReqDiv, 0, 0, lngAmount, 0, strAuthNum, strAuthDate))
    End Function

    Private Function fnNewKsNetPrint() As GalnoZo.KsNetPrint
        ' The constructor also runs under fnAnswering, so any box it shows is answered and
        ' recorded.
        Return fnAnswering(Function() New GalnoZo.KsNetPrint(IntPtr.Zero, 0, "PT 10회", "관리자", 0, 0))
    End Function

    ' Runs the program's code, answering (and keeping) every message box it opens.
    Private Function fnAnswering(Of T)(fn As Func(Of T)) As T
        ' A Windows Forms Timer ticks on the UI thread, and a modal form runs its own message
        ' loop. So ticks still arrive while fn is blocked behind a modal form, and the tick can
        ' read that form and close it.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' OpenForms is copied first because closing a form removes it
                                 ' from the collection being looped over.
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If f.Modal Then
                                         messages.Add(fnTexts(f))
                                         ' Setting DialogResult on a modal form closes it and
                                         ' makes ShowDialog return OK, so the program's code goes
                                         ' on as if OK were pressed.
                                         f.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            Return fn()
        Finally
            ' Stopping in Finally keeps the timer from answering forms opened after fn returns or
            ' throws.
            tmr.Stop()
        End Try
    End Function

    ''' <summary>
    ''' Joins a control's text with the texts of all its descendants, depth first: a form "T"
    ''' holding a label "A" and a button "OK" gives "T A  OK ", which is enough for Contains checks.
    ''' </summary>
    Private Shared Function fnTexts(c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) fnTexts(x)))
    End Function

    ' The terminal's log: stamp, IC/HK, 0200/0420, status+code, approval no., amount, original no.
    Private Function fnLogLines() As String()()
        ' Fields by index follow the comment above: 0 stamp, 1 IC/HK, 2 0200/0420, 3 status and
        ' code, 4 approval number, 5 amount, 6 original number.
        Return File.ReadAllLines(strLog).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    <Fact>
    Public Sub CardApprovalIsFramedParsedAndPrinted()
        Using svc As New FakeDataService
            svc.Reply = REPLY
            Dim ks As GalnoZo.KsNetPrint = fnNewKsNetPrint()
            ' The returned string starts with 7, the first column of REPLY's row.
            Assert.Equal("7:KB국민", fnReq(ks, True, 11000))
            Dim line = fnLogLines().Last()
            ' Expects an IC read, an approval message, status O with code 0000 and the requested
            ' amount; no form may open on success.
            Assert.Equal({"IC", "0200", "O0000", "11000"}, {line(1), line(2), line(3), line(5)})
            Assert.Empty(messages)

            Assert.True(fnAnswering(Function() ks.fnKsNetPrint()))
            Dim strReceiptText As String = File.ReadAllText(strReceipt)
            Assert.Contains("신용승인", strReceiptText)
            Assert.Contains("엔트로짐", strReceiptText)
            ' The receipt carries the approval number the terminal logged, so printing reuses the
            ' reply to the last request.
            Assert.Contains("승인번호 : " & line(4), strReceiptText)
            Assert.Contains("-------- cut --------", strReceiptText)
        End Using
    End Sub

    <Fact>
    Public Sub RefusalReturnsNothingAndShowsTheCardLimitMessage()
        Using svc As New FakeDataService
            svc.Reply = REPLY
            Dim ks As GalnoZo.KsNetPrint = fnNewKsNetPrint()
            ' An amount of 9,000,000 is refused with status X and code 8326, and fnKsNetReq then
            ' returns an empty string and shows the card-limit message.
            Assert.Equal("", fnReq(ks, True, 9000000))
            Assert.Equal("X8326", fnLogLines().Last()(3))
            Assert.Contains(messages, Function(m) m.Contains("신용카드 사용한도 초과"))
        End Using
    End Sub

    <Fact>
    Public Sub CancellationCarriesTheOriginalApprovalNumberAndDate()
        Using svc As New FakeDataService
            svc.Reply = REPLY
            Dim ks As GalnoZo.KsNetPrint = fnNewKsNetPrint()
            fnReq(ks, True, 22000)
            ' The original approval number is read from the approval's log line before the
            ' cancellation appends its own line.
            Dim strAuthNum As String = fnLogLines().Last()(4)
            ' The original date passed is the first six characters of the approval's stamp.
            Assert.Equal("7:KB국민", fnReq(ks, False, 22000, strAuthNum, fnLogLines().Last()(0).Substring(0, 6)))
            ' The cancellation is logged as 0420 with status O0000 and the original approval
            ' number in field 6.
            Assert.Equal({"0420", "O0000", strAuthNum}, {fnLogLines().Last()(2), fnLogLines().Last()(3), fnLogLines().Last()(6)})
        End Using
    End Sub

End Class

<Collection("DataService")>
Public Class CallerIdTests

    ' The KT control's incoming-call event, handled as frmMainMdi's EventCID handler starts: "201" logs the call.
    Private Function fnIncoming(svc As FakeDataService, strCaller As String, intFirstCall As Integer) As Integer
        ' CallKey 5 and MemberKey 12 are what the checks below expect, and intFirstCall fills
        ' FirstCall, which the SMS test varies.
        svc.Reply = "<NewDataSet><item><CallKey>5</CallKey><MemberKey>12</MemberKey><FirstCall>" & intFirstCall & "</FirstCall></item></NewDataSet>"
        ' -1 stays when the handler never ran or the result was not "201".
        Dim intMemberKey As Integer = -1
        Dim axKt As New AxKTPCBizLib.AxKTPCBizX
        AddHandler axKt.EventCID, Sub(s, e)
                                      If e.sResult = "201" Then intMemberKey = GalnoZo.FUNC_CID.fnPhoneInsert(e.sCaller, e.sCallee, True, 0)
                                  End Sub
        ' RaiseCID fires the event on this thread before it returns, which is why intMemberKey can
        ' be returned right after.
        axKt.RaiseCID("201", strCaller, "02-123-4567")
        Return intMemberKey
    End Function

    ''' <summary>
    ''' Besides returning the reply's member key, fnPhoneInsert leaves the call in VARS_CID: the
    ''' caller number as received with its dashes, the reply's call key, and the received flag
    ''' passed as True.
    ''' </summary>
    <Fact>
    Public Sub IncomingCallIsLoggedAndGivesTheCallersMember()
        Using svc As New FakeDataService
            Assert.Equal(12, fnIncoming(svc, "010-1234-5678", 0))
            Assert.Equal("010-1234-5678", GalnoZo.VARS_CID.VAR_CID_NUMBER)
            Assert.Equal(5, GalnoZo.VARS_CID.VAR_CID_CALL_KEY)
            Assert.Equal(12, GalnoZo.VARS_CID.VAR_CID_MEMBER_KEY)
            Assert.True(GalnoZo.VARS_CID.VAR_CID_RECEIVE_TF)
        End Using
    End Sub

    ''' <summary>
    ''' Three calls, each on its own FakeDataService so that Posts counts that call alone: a repeat
    ''' call from a mobile, a first call from a landline, and a first call from the same mobile.
    ''' Only the last posts more than the first, so the message goes out only for a first call from
    ''' a mobile.
    ''' </summary>
    <Fact>
    Public Sub FirstCallFromAMobileNumberAloneSendsTheUnregisteredCallerSms()
        GalnoZo.VARS_CID.VAR_CID_UNREG_SMS_SEND_TF = True
        GalnoZo.VARS_CID.VAR_CID_UNREG_SMS_NUMBER = "0212345678"
        GalnoZo.VARS_CID.VAR_CID_UNREG_SMS_MESSAGE = "문의 감사합니다"
        Try
            Dim arrPosts As New List(Of Integer)
            For Each item In {("010-1234-5678", 0), ("02-987-6543", 1), ("010-1234-5678", 1)}
                Using svc As New FakeDataService
                    fnIncoming(svc, item.Item1, item.Item2)
                    arrPosts.Add(svc.Posts)
                End Using
            Next
            Assert.Equal(arrPosts(0), arrPosts(1))
            Assert.True(arrPosts(2) > arrPosts(0))
        Finally
            GalnoZo.VARS_CID.VAR_CID_UNREG_SMS_SEND_TF = False
        End Try
    End Sub

    ''' <summary>
    ''' Xlib is called directly, so this test needs an X display.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (display As IntPtr, window As IntPtr, revertTo As Integer, time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer

    ' frmMainMdi's EventCID handler opens the call alert, which closes itself after CONFIG_CID_ALERT_TIME seconds.
    <Fact>
    Public Sub CallAlertClosesItselfAfterTheAlertTime()
        ' A one-second alert time keeps the wait short, and the Finally block restores 30.
        GalnoZo.My.MySettings.Default.CONFIG_CID_ALERT_TIME = 1
        ' Test mode keeps the first-login greeting and notices out of the main window's start.
        GalnoZo.VARS.VARS_LOGIN_TEST_MODE_TF = True
        Try
            Using svc As New FakeDataService, mdi As New GalnoZo.frmMainMdi
                Dim blnClosed As Boolean = False
                ' Main.vb shows the main window with ShowDialog: the call comes while it is the active modal form.
                AddHandler mdi.Shown, Sub()
                                          ' The user clicks into the main window: X's input focus moves to it, as a window manager moves it.
                                          Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
                                          ' revertTo 2 is Xlib's RevertToParent, and a zero time
                                          ' means CurrentTime.
                                          XSetInputFocus(display, mdi.Handle, 2, IntPtr.Zero)
                                          XCloseDisplay(display)
                                          ' About 200 ms of message pumping lets the focus change
                                          ' reach the form before the call arrives.
                                          For i = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                                          ' MemberKey 0 in the reply means the caller matches no
                                          ' member.
                                          svc.Reply = "<NewDataSet><item><CallKey>5</CallKey><MemberKey>0</MemberKey><FirstCall>1</FirstCall></item></NewDataSet>"
                                          ' The handler is private, so reflection calls it as the
                                          ' control's event would, with a "201" result, the caller
                                          ' and the called line.
                                          GetType(GalnoZo.frmMainMdi).GetMethod("AxKTPCBizX_EventCID", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mdi, {Nothing, New AxKTPCBizLib._IKTPCBizXEvents_EventCIDEvent("201", "010-1234-5678", "02-123-4567")})
                                          ' Single throws unless the handler opened exactly one
                                          ' form owned by the main window.
                                          Dim alert As Form = mdi.OwnedForms.Single
                                          ' Three seconds leaves room over the one-second alert
                                          ' time; if the alert is still open by then, blnClosed
                                          ' stays False.
                                          Dim dtEnd As Date = Now.AddSeconds(3)
                                          While Not alert.IsDisposed AndAlso Now < dtEnd
                                              Application.DoEvents()
                                              Threading.Thread.Sleep(50)
                                          End While
                                          blnClosed = alert.IsDisposed
                                          ' Hiding and closing the main window end its ShowDialog
                                          ' loop, so control returns to the test after the Shown
                                          ' handler.
                                          mdi.Hide()
                                          mdi.Close()
                                      End Sub
                ' ShowDialog runs here, so everything in the Shown handler happens inside the main
                ' window's modal loop, as it does in the program.
                sbAnswering(AddressOf mdi.ShowDialog, Function(f) f Is mdi)
                Assert.True(blnClosed)
            End Using
        Finally
            GalnoZo.My.MySettings.Default.CONFIG_CID_ALERT_TIME = 30
            GalnoZo.VARS.VARS_LOGIN_TEST_MODE_TF = False
        End Try
    End Sub

End Class

' A call on the line while the program runs (stubs/CallerId: a file put in CID_LINE, read while the KT control is
' logged in), handled as frmMainMdi's EventCID handler starts, is stored for the member whose number called.
<Collection("DataServer")>
Public Class CallerIdLineTests

    <Fact>
    Public Sub CallOnTheLineIsStoredForTheCallersMember()
        ' The directory is unique to this run; it is deleted and CID_LINE is cleared in Finally,
        ' so later tests read no calls from it.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "cidline-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strDir)
        Environment.SetEnvironmentVariable("CID_LINE", strDir)
        GalnoZo.VARS.VARS_LOGIN_USER_KEY = 100
        ' Registers the account that the Login call below uses, with 0212345678, the called number
        ' that the line file names.
        CallerId.CidAccounts.Add("cidline", "pw", "0212345678")
        Dim intMemberKey As Integer = -1
        Try
            Using axKt As New AxKTPCBizLib.AxKTPCBizX
                AddHandler axKt.EventCID, Sub(s, e)
                                              If e.sResult = "201" Then intMemberKey = GalnoZo.FUNC_CID.fnPhoneInsert(e.sCaller, e.sCallee, True, 0)
                                          End Sub
                ' The call file is written only after the login has returned 200.
                Assert.Equal(200, axKt.Login(1, "", "cidline", "pw"))
                ' The line gives result 201, the caller and the called number, separated by spaces
                ' and ended with a newline.
                File.WriteAllText(Path.Combine(strDir, "1"), "CID 201 01055550002 0212345678" & vbLf)
                ' The event comes from the control's own reading of the directory, so the test
                ' pumps messages for up to ten seconds until the handler sets intMemberKey.
                Dim dtEnd As Date = Now.AddSeconds(10)
                While intMemberKey = -1 AndAlso Now < dtEnd
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
            End Using
        Finally
            Environment.SetEnvironmentVariable("CID_LINE", Nothing)
            Directory.Delete(strDir, True)
        End Try
        ' 2 is the member whose number is 01055550002; a timeout leaves -1, and the test fails
        ' here.
        Assert.Equal(2, intMemberKey)
        ' The call is read back by the key fnPhoneInsert left in VAR_CID_CALL_KEY, under the same
        ' user key, to check the stored member, caller, called number and received flag.
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CALL_SELECT", New SqlClient.SqlParameter("@UserKey", 100),
                                                                 New SqlClient.SqlParameter("@CallKey", GalnoZo.VARS_CID.VAR_CID_CALL_KEY))
        Assert.Equal({"2", "01055550002", "0212345678", "True"}, {dt.Rows(0)("MemberKey").ToString, dt.Rows(0)("PhoneNumber").ToString,
                                                                  dt.Rows(0)("RcvTelNumber").ToString, dt.Rows(0)("ReceiveTF").ToString})
    End Sub

End Class
