' Shows a dialog for adding or editing one member's reservation by picking a date, a time slot, a
' status and a memo, then saving it through one stored procedure. When a reservation key is given,
' Load reads the existing record. Setting the date picker fires ValueChanged, which reloads the
' slot list for that date and reselects the stored slot. Picking a slot stores its key in
' intReserveTimeKey, negated when the slot is full. OK turns that key positive after the user
' confirms overbooking, then sends it with the status and the other fields.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmMemberReserveAdd
    ''' <summary>
    ''' Member the reservation belongs to; the constructor sets it and every save sends it.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' Zero means a new reservation; a positive key means the saved record is edited and the
    ''' success message and work log say update.
    ''' </summary>
    Dim intReserveKey As Integer = 0

    ''' <summary>
    ''' Holds the status string the status buttons set; a new reservation keeps the first status
    ''' unless another button is clicked.
    ''' </summary>
    Dim strReserveStatus As String = "예약"
    ''' <summary>
    ''' Zero means no slot is selected; a negative value means the selected slot is full, e.g. a
    ''' full slot with key 37 is stored as -37.
    ''' </summary>
    Dim intReserveTimeKey As Integer = 0


    Public Sub New(ByVal MemberKey As Integer, Optional ReserveKey As Integer = 0)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
        intReserveKey = ReserveKey
    End Sub

    Private Sub frmMemberReserveAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the date fires ValueChanged, so the slot list for tomorrow loads before any
        ' existing record is read.
        dtpReserveDate.Value = Now.AddDays(1)

        If intReserveKey > 0 Then
            Call update_reserve()
        End If
    End Sub
    ''' <summary>
    ''' Loads the existing reservation into the controls; each row read overwrites the controls
    ''' again, so the last row wins.
    ''' </summary>
    Private Sub update_reserve()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ReserveKey", intReserveKey))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' PerformClick runs the status button handlers, so strReserveStatus and the
                    ' button toggles stay in step; an unknown status leaves them unchanged.
                    Select Case row("ReserveStatus").ToString
                        Case "예약"
                            btnReserveStatus2.PerformClick()
                        Case "취소"
                            btnReserveStatus4.PerformClick()
                        Case "부도"
                            btnReserveStatus5.PerformClick()
                        Case Else

                    End Select

                    ' The slot key is set before the date so that the slot reload fired by the
                    ' date change can find and select this slot.
                    intReserveTimeKey = row("ReserveTimeKey")

                    dtpReserveDate.Value = row("ReserveDate")

                    txtEtcMemo.Text = row("EtcMemo")
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the slot list for the picked date, keeping each source row in the item Tag for the
    ''' selection handler.
    ''' </summary>
    Private Sub update_reservetime()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT_RESERVE",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ReserveDate", dtpReserveDate.Value))

            lvReserveTime.BeginUpdate()
            lvReserveTime.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    With lvReserveTime.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", row)
                        .Text = RiverControl.RcUserLib.fnFormatDateTime(row("StartDate"), "HH:mm") & "~" & RiverControl.RcUserLib.fnFormatDateTime(row("EndDate"), "HH:mm")
                        .SubItems.Add(row("ReserveRoomName").ToString)
                        .SubItems.Add(row("CoachUserName").ToString)
                        .SubItems.Add(row("ReserveCount").ToString & "명")
                        .SubItems.Add(row("MemberLimit").ToString & "명")
                        ' A slot counts as full when bookings reach the limit, e.g. 10 booked of
                        ' 10 shows the full label in orange-red.
                        If row("ReserveCount") >= row("MemberLimit") Then
                            .SubItems.Add("마감").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add("가능").ForeColor = Color.MediumSeaGreen
                        End If

                        ' The key is compared by absolute value in effect only when positive;
                        ' selecting the item fires SelectedIndexChanged, which re-derives the key
                        ' and its sign from the row.
                        If intReserveTimeKey = CInt(row("ReserveTimeKey")) Then
                            .Selected = True
                            .EnsureVisible()
                        End If
                    End With
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate sits in Finally so the list repaints even when the query fails.
            lvReserveTime.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Zero blocks the save; a negative key asks for confirmation before booking a full slot.
        If intReserveTimeKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf intReserveTimeKey < 0 Then
            If FUNC_MSGBOX.ShowMsg("선택한 시간은 제한 인원이 모두 예약된 상태입니다. 그래도, 예약을 진행하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' Restores the real slot key, e.g. -37 becomes 37, before it is sent.
            intReserveTimeKey *= -1
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The same procedure both inserts and updates, chosen by @ReserveKey; it returns a
            ' positive key on success and -2 for a duplicate booking.
            Dim NewKey As Integer = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_RESERVE_INSERT",
                                                                    New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                    New SqlParameter("@ReserveKey", intReserveKey),
                                                                    New SqlParameter("@MemberKey", intMemberKey),
                                                                    New SqlParameter("@ReserveStatus", strReserveStatus),
                                                                    New SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                                                                    New SqlParameter("@ReserveDate", dtpReserveDate.Value),
                                                                    New SqlParameter("@EtcMemo", txtEtcMemo.Text)
                                                                   )
            If NewKey > 0 Then
                If intReserveKey = 0 Then
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "예약 등록", intMemberKey)
                    Call FUNC_MSGBOX.ShowMsg("예약 등록이 완료되었습니다.", MsgBoxStyle.Information)
                Else
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "예약 수정", intMemberKey)
                    Call FUNC_MSGBOX.ShowMsg("예약 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If

                ' Setting DialogResult closes a modally shown form and tells the caller to
                ' refresh.
                Me.DialogResult = DialogResult.OK
            ElseIf NewKey = -2 Then
                Call FUNC_MSGBOX.ShowMsg("선택한 시간에 해당 회원의 예약이 등록된 상태입니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 정보 등록중 오류가 발생하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The three status handlers keep exactly one toggle on and the matching string in
    ''' strReserveStatus.
    ''' </summary>
    Private Sub btnReserveStatus2_Click(sender As Object, e As EventArgs) Handles btnReserveStatus2.Click
        strReserveStatus = "예약"

        btnReserveStatus2.SetOnOff = True
        btnReserveStatus4.SetOnOff = False
        btnReserveStatus5.SetOnOff = False
    End Sub
    Private Sub btnReserveStatus4_Click(sender As Object, e As EventArgs) Handles btnReserveStatus4.Click
        strReserveStatus = "취소"

        btnReserveStatus2.SetOnOff = False
        btnReserveStatus4.SetOnOff = True
        btnReserveStatus5.SetOnOff = False
    End Sub

    Private Sub btnReserveStatus5_Click(sender As Object, e As EventArgs) Handles btnReserveStatus5.Click
        strReserveStatus = "부도"

        btnReserveStatus2.SetOnOff = False
        btnReserveStatus4.SetOnOff = False
        btnReserveStatus5.SetOnOff = True
    End Sub

    ''' <summary>
    ''' Each date button only moves the picker value; the slot reload comes from ValueChanged.
    ''' </summary>
    Private Sub btnDatePrev_Click(sender As Object, e As EventArgs) Handles btnDatePrev.Click
        dtpReserveDate.Value = dtpReserveDate.Value.AddDays(-1)
    End Sub

    Private Sub btnDateNext_Click(sender As Object, e As EventArgs) Handles btnDateNext.Click
        dtpReserveDate.Value = dtpReserveDate.Value.AddDays(1)
    End Sub

    Private Sub btnDateToday_Click(sender As Object, e As EventArgs) Handles btnDateToday.Click
        dtpReserveDate.Value = Now
    End Sub

    Private Sub btnDateTommorrow_Click(sender As Object, e As EventArgs) Handles btnDateTommorrow.Click
        dtpReserveDate.Value = Now.AddDays(1)
    End Sub

    Private Sub dtpReserveDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpReserveDate.ValueChanged
        Call update_reservetime()
    End Sub

    ''' <summary>
    ''' Reads the chosen slot from the item Tag and negates the key when bookings have reached the
    ''' limit, so OK can warn before overbooking.
    ''' </summary>
    Private Sub lvReserveTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvReserveTime.SelectedIndexChanged
        ' An empty selection clears the key, so OK then refuses to save until a slot is picked.
        If lvReserveTime.SelectedItems.Count = 0 Then
            intReserveTimeKey = 0

            Exit Sub
        End If

        Try
            With RcCode.fnCtype(lvReserveTime.SelectedItems(0).Tag)
                intReserveTimeKey = .fnCodeRow("ReserveTimeKey")
                If CInt(.fnCodeRow("ReserveCount")) >= CInt(.fnCodeRow("MemberLimit")) Then
                    intReserveTimeKey *= -1
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
