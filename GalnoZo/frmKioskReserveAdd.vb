' Lets a kiosk user book the member passed to the constructor into a reservation time slot on a
' chosen day, from today up to ten days ahead. On load, per-user kiosk settings decide which list
' columns show and how wide they are, and the columns are then scaled to the list's width. After
' that, the slots for dtpReserveDate are loaded. Selecting a slot stores its key and start time in
' fields, which btnOk_Click checks before calling the insert procedure; success closes the form
' with DialogResult.OK. Messages appear in a panel that Timer1 hides after five ticks unless the
' user closes it first.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmKioskReserveAdd
    Private intMemberKey As Integer = 0
    Private intProgramKey As Integer = 0
    ''' <summary>
    ''' Zero means no slot is selected, and a negative value means the selected slot is already
    ''' full; btnOk_Click treats each case differently.
    ''' </summary>
    Private intReserveTimeKey As Integer = 0
    ''' <summary>
    ''' Starts at Now, so it carries the current time of day and not midnight; the date checks in
    ''' btnPrev_Click and btnNext_Click compare against midnight values.
    ''' </summary>
    Private dtpReserveDate As Date = Now
    Private dtpStartDate As Date = Now
    ''' <summary>
    ''' Base column widths before scaling; zero hides a column. CH_MEMBERCOUNT is split evenly
    ''' between the count column and the limit column.
    ''' </summary>
    Private CH_TIME As Integer = 200
    Private CH_ROOM As Integer = 150
    Private CH_COACH As Integer = 150
    Private CH_MEMBERCOUNT As Integer = 150
    Private CH_STATUS As Integer = 100

    Sub New(MemberKey As Integer)
        InitializeComponent() ' 디자인된 폼 초기화
        intMemberKey = MemberKey
    End Sub

    Private Sub frmKioskReserveAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        lvReserveToday.ContextMenuStrip = Nothing
        lvReserveToday.SmallImageList = Nothing
        lvReserveToday.GridLines = False
        lvReserveToday.Scrollable = False
        update_config()
        update_reserve()
    End Sub

    Private Sub update_config()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the flags of the last returned row take effect, because each row overwrites the
            ' same fields.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KIOSK_RESERVE_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    CH_TIME = IIf(CType(row.Item("ShowTimeTF"), Boolean) = True, 200, 0)
                    CH_ROOM = IIf(CType(row.Item("ShowRoomTF"), Boolean) = True, 150, 0)
                    CH_COACH = IIf(CType(row.Item("ShowCoachTF"), Boolean) = True, 150, 0)
                    CH_MEMBERCOUNT = IIf(CType(row.Item("ShowMemberCountTF"), Boolean) = True, 150, 0)
                    chTime.Width = CH_TIME
                    chRoom.Width = CH_ROOM
                    chCoach.Width = CH_COACH
                    ' With the default 150, the count and limit columns each get 75 and the "/"
                    ' column between them gets 20.
                    chMemberCount.Width = CH_MEMBERCOUNT / 2
                    chPer.Width = IIf(CH_MEMBERCOUNT > 0, 20, 0)
                    chLimitCount.Width = CH_MEMBERCOUNT / 2
                    chStatus.Width = CH_STATUS
                Next
            Else
                chTime.Width = CH_TIME
                chRoom.Width = CH_ROOM
                chCoach.Width = CH_COACH
                chMemberCount.Width = CH_MEMBERCOUNT / 2
                chPer.Width = 20
                chLimitCount.Width = CH_MEMBERCOUNT / 2
                chStatus.Width = CH_STATUS
            End If
            ' Overwrites every width set above with values scaled to the list's current width.
            sbListSizeInit()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub sbListSizeInit()
        Try
            ' The total base width plus 24. With all columns shown this is 200+150+150+150+100+24
            ' = 774.
            Dim intDefaultSize As Integer = CH_TIME + CH_ROOM + CH_COACH + CH_MEMBERCOUNT + CH_STATUS + 24
            ' A 1548-pixel-wide list gives a rate of 2, so the font becomes 40 and chTime becomes
            ' 400. The rate is capped at 4 so wide screens don't get oversized text.
            Dim dblSizeRate As Single = lvReserveToday.Width / intDefaultSize

            If dblSizeRate > 4 Then dblSizeRate = 4

            lvReserveToday.Font = New Font(lvReserveToday.Font.Name, 20 * dblSizeRate)
            chTime.Width = CH_TIME * dblSizeRate
            chRoom.Width = CH_ROOM * dblSizeRate
            chCoach.Width = CH_COACH * dblSizeRate
            chMemberCount.Width = (CH_MEMBERCOUNT / 2) * dblSizeRate
            ' The "/" column is scaled from a fixed 20 no matter what update_config gave it.
            chPer.Width = 20 * dblSizeRate
            chLimitCount.Width = (CH_MEMBERCOUNT / 2) * dblSizeRate
            chStatus.Width = CH_STATUS * dblSizeRate

            lvReserveToday.Scrollable = True
            lvReserveToday.Scrollable = False
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub update_reserve()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT_RESERVE",
                                                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@ReserveDate", dtpReserveDate))


            ' Clearing and refilling happen between BeginUpdate and EndUpdate so the list redraws
            ' once; EndUpdate is in Finally so it still runs when the query fails.
            lvReserveToday.BeginUpdate()
            lvReserveToday.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    With lvReserveToday.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        ' Keeps the whole row with the item; the selection handler reads the slot
                        ' key, start time and counts back from it.
                        .Tag = New RcCode("", row)
                        .SubItems.Add(RcUserLib.fnFormatDateTime(row("StartDate"), "HH:mm") + "~" + RcUserLib.fnFormatDateTime(row("EndDate"), "HH:mm"))
                        .SubItems.Add(row("ReserveRoomName").ToString)
                        .SubItems.Add(row("CoachUserName").ToString)
                        .SubItems.Add(row("ReserveCount").ToString + "명")
                        .SubItems.Add("/")
                        .SubItems.Add(row("MemberLimit").ToString + "명")
                        ' The status is chosen as follows: full when the count reaches the limit,
                        ' nearly full above 80 percent, otherwise available. For example, 9 of 10
                        ' gives 90 and is nearly full, while 8 of 10 gives exactly 80 and is still
                        ' available. A zero limit with a zero count is caught here, so the
                        ' division below is never reached with a zero limit.
                        If row("ReserveCount") >= row("MemberLimit") Then
                            .SubItems.Add("마감").ForeColor = Color.OrangeRed
                        ElseIf row("ReserveCount") / row("MemberLimit") * 100 > 80 Then
                            .SubItems.Add("임박").ForeColor = Color.Orange
                        Else
                            .SubItems.Add("가능").ForeColor = Color.MediumSeaGreen
                        End If

                    End With
                Next
            End If

            If lvReserveToday.Items.Count = 0 Then
                ' Shows the empty-day label when the chosen day has no slots.
                lblNoWaitMember.Visible = True
            Else
                lblNoWaitMember.Visible = False
            End If

            txtKioskTitle.Text = dtpReserveDate.ToString("yyyy년 MM월 dd일")

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvReserveToday.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Uses the sign that the selection handler gave the key, so a full slot is refused without
        ' going to the database.
        If intReserveTimeKey = 0 Then
            sbShowMessage("예약 시간을 선택하여 주세요.")
            Exit Sub
        ElseIf intReserveTimeKey < 0 Then
            sbShowMessage("제한 인원이 모두 예약된 시간입니다.")
            Exit Sub
        End If

        If dtpReserveDate.ToString("yyyy-MM-dd") = Now.ToString("yyyy-MM-dd") Then
            ' Compares times as HHmm integers on the same day only; a 09:30 start (930) against
            ' 10:05 now (1005) is refused.
            If CType(dtpStartDate.ToString("HHmm"), Integer) < CType(Now.ToString("HHmm"), Integer) Then
                sbShowMessage("이미 시작된 시간을 선택하셨습니다.")
                Exit Sub
            End If
        End If

        Try
            Dim intResult As Integer
            Me.Cursor = Cursors.WaitCursor

            intResult = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_RESERVE_INSERT",
                                                    New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                    New SqlParameter("@ReserveKey", 0),
                                                    New SqlParameter("@MemberKey", intMemberKey),
                                                    New SqlParameter("@ReserveStatus", "예약"),
                                                    New SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                                                    New SqlParameter("@ReserveDate", dtpReserveDate),
                                                    New SqlParameter("@EtcMemo", ""))


            ' A positive result means the reservation was stored, -2 means the member already
            ' holds this slot, and any other value is reported as a database error.
            If intResult > 0 Then
                fnAddWorking(WORK_INSERT, "키오스크 예약 등록", intMemberKey)
                Me.DialogResult = DialogResult.OK
            Else
                If intResult = -2 Then
                    sbShowMessage("이미 예약 등록하신 시간입니다.")
                Else
                    sbShowMessage("디비 등록 오류가 발생하였습니다.")
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        dtpReserveDate = dtpReserveDate.AddDays(-1)
        ' Compared with midnight today, so stepping back from today lands before it and resets to
        ' Now.
        If dtpReserveDate < CDate(Now.ToString("yyyy-MM-dd")) Then
            sbShowMessage("과거 날짜로 이동할 수 없습니다.")
            dtpReserveDate = Now
        End If
        update_reserve()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        dtpReserveDate = dtpReserveDate.AddDays(1)
        ' The limit is midnight of the day ten days ahead; going past it undoes the step instead
        ' of resetting the date.
        If dtpReserveDate > CDate(Now.AddDays(10).ToString("yyyy-MM-dd")) Then
            sbShowMessage("10일 이내로 선택해 주세요.")
            dtpReserveDate = dtpReserveDate.AddDays(-1)
        End If
        update_reserve()
    End Sub

    Private Sub lvReserveTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvReserveToday.SelectedIndexChanged

        ' When nothing is selected the key goes back to 0, so OK asks the user to choose a time.
        If lvReserveToday.SelectedItems.Count = 0 Then
            intReserveTimeKey = 0
            Exit Sub
        End If

        Try
            With RcCode.fnCtype(lvReserveToday.SelectedItems(0).Tag)
                intReserveTimeKey = .fnCodeRow!ReserveTimeKey
                dtpStartDate = .fnCodeRow.Item("StartDate")
                ' Makes the key negative for a full slot, matching the status column's test, so
                ' btnOk_Click can reject it.
                If CInt(.fnCodeRow!ReserveCount) >= CInt(.fnCodeRow!MemberLimit) Then intReserveTimeKey *= -1
            End With
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private intMessage As Integer = 0
    ''' <summary>
    ''' Clicking the message text or the close button hides the panel at once.
    ''' </summary>
    Private Sub txtMessage_Click(sender As Object, e As EventArgs) Handles txtMessage.Click, btnMessageClose.Click
        sbHideMessage()
    End Sub
    Private Sub sbShowMessage(strMessage As String)
        ' Five timer ticks until the panel hides itself.
        intMessage = 5
        txtMessage.Text = strMessage
        pnlMessage.Visible = True
    End Sub

    Private Sub sbHideMessage()
        intMessage = 0
        pnlMessage.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Counts down to zero and then hides the panel; a hide by the user already set the count
        ' to 0.
        If intMessage > 0 Then intMessage -= 1
        If intMessage = 0 Then
            If pnlMessage.Visible = True Then
                pnlMessage.Visible = False
            End If
        End If
    End Sub

End Class
