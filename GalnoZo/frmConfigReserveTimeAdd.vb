' Adds or edits one recurring reservation time slot: an operating date range, a start and end
' time, a room, a coach, a member limit, the weekdays it applies to and a use flag. The Load
' handler fills the hour and minute lists and the room and coach combos. Only when a positive key
' was given to the constructor does it then call update_info to show the stored slot. On OK,
' fnFormValidCheck locks the form and checks the inputs, then every value goes to one procedure
' together with the key. The dialog returns OK only when that procedure returns a positive number.
Imports RiverControl

Public Class frmConfigReserveTimeAdd
    Inherits frm00ShowDialog

    Private intReserveTimeKey As Integer = 0

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    ''' <summary>
    ''' Constructor for editing: storing the key makes Load fetch and show that slot.
    ''' </summary>
    Public Sub New(ReserveTimeKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intReserveTimeKey = ReserveTimeKey

    End Sub

    Private Sub frmConfigReserveTimeAdd_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The default end date is one month from now; when editing, update_info overwrites it.
        dtpEndDate.Value = Now.AddMonths(1)

        '시간 추가
        For I = 6 To 23
            ' Each item shows a zero-padded label such as "07시" and keeps the integer 7 as its
            ' code. update_info compares against that code and the save reads it back with
            ' fnCode(0). Only hours 6 to 23 can be chosen.
            lbReserveTimeHour.Items.Add(New RiverControl.RcCode(I.ToString.PadLeft(2, "0"c) & "시", I))
            lbReserveEndHour.Items.Add(New RiverControl.RcCode(I.ToString.PadLeft(2, "0"c) & "시", I))
        Next

        '분 추가
        For I = 0 To 59 Step 10
            ' Minutes are offered only in ten-minute steps, giving six items: 0, 10, 20, 30, 40
            ' and 50.
            lbReserveTimeMinute.Items.Add(New RiverControl.RcCode(I.ToString.PadLeft(2, "0"c) & "분", I))
            lbReserveEndMinute.Items.Add(New RiverControl.RcCode(I.ToString.PadLeft(2, "0"c) & "분", I))
        Next

        '호실
        FUNC_COMBO.fnSetAutoComboReserveRoom(cboReserveRoom, "호실 선택")
        '담당 코치
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboReserveUserName, "코치 선택")

        ' This must run after the lists and combos are filled, because update_info selects items
        ' by matching codes in them.
        If intReserveTimeKey > 0 Then
            Call Me.update_info()
        End If

    End Sub

    Private Sub update_info()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The query is scoped by both the logged-in user key and the slot key.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), 
                                            New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey))
            If dt.Rows.Count > 0 Then

                ' If more than one row comes back, each one overwrites the controls, so the last
                ' row wins.
                For Each dr As DataRow In dt.Rows

                    dtpStartDate.Value = CDate(dr("StartDate"))
                    dtpEndDate.Value = CDate(dr("EndDate"))
                    chkUnlimitTF.Checked = CBool(dr("UnlimitTF"))

                    ' Linear search for the item whose code equals the stored hour. A stored time
                    ' outside the lists, such as 05:00 or 09:15, matches nothing and leaves the
                    ' list unselected. fnFormValidCheck then refuses to save until a value is
                    ' picked.
                    For j = 0 To lbReserveTimeHour.Items.Count - 1
                        If RcCode.fnCtype(lbReserveTimeHour.Items(j)).fnCode(0) = CDate(dr("StartDate")).Hour Then
                            lbReserveTimeHour.SelectedIndex = j
                            Exit For
                        End If
                    Next
                    For j = 0 To lbReserveTimeMinute.Items.Count - 1
                        If RcCode.fnCtype(lbReserveTimeMinute.Items(j)).fnCode(0) = CDate(dr("StartDate")).Minute Then
                            lbReserveTimeMinute.SelectedIndex = j
                            Exit For
                        End If
                    Next

                    For j = 0 To lbReserveEndHour.Items.Count - 1
                        If RcCode.fnCtype(lbReserveEndHour.Items(j)).fnCode(0) = CDate(dr("EndDate")).Hour Then
                            lbReserveEndHour.SelectedIndex = j
                            Exit For
                        End If
                    Next
                    For j = 0 To lbReserveEndMinute.Items.Count - 1
                        If RcCode.fnCtype(lbReserveEndMinute.Items(j)).fnCode(0) = CDate(dr("EndDate")).Minute Then
                            lbReserveEndMinute.SelectedIndex = j
                            Exit For
                        End If
                    Next

                    ' The room combo is selected by its key string, while the coach combo is
                    ' matched by its displayed text.
                    cboReserveRoom.fnSetKey("") = CStr(dr("ReserveRoomKey"))
                    cboReserveUserName.Text = CStr(dr("CoachUserName"))
                    txtGuestCount.SetMoneyValue = CStr(dr("MemberLimit"))

                    chkSunTF.Checked = CBool(dr("SunTF"))
                    chkMonTF.Checked = CBool(dr("MonTF"))
                    chkTueTF.Checked = CBool(dr("TueTF"))
                    chkWedTF.Checked = CBool(dr("WedTF"))
                    chkThuTF.Checked = CBool(dr("ThuTF"))
                    chkFriTF.Checked = CBool(dr("FriTF"))
                    chkSatTF.Checked = CBool(dr("SatTF"))
                    chkUseTF.Checked = CBool(dr("UseTF"))

                Next
            End If

        Catch ex As Exception

            ' On an error the failure is reported and the dialog stays open with whatever was
            ' already filled.
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Disables the form first and re-enables it before every failing return. On success it stays
    ''' disabled, and the Finally block in btnOk_Click re-enables it after the save.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        Call Me.block_form()

        If chkUnlimitTF.Checked = False Then
            ' The date range is checked only when the slot is not unlimited, since the end date is
            ' then in use. The comparison uses the full picker values.
            If dtpStartDate.Value > dtpEndDate.Value Then
                Call FUNC_MSGBOX.ShowMsg("종료기간이 시작기간보다 빠를 수 없습니다. 운영기간을 확인하여 주세요.", MsgBoxStyle.Exclamation)
                Call Me.enable_form()
                Return False
            End If
        End If

        If lbReserveTimeHour.SelectedIndex = -1 Then
            Call FUNC_MSGBOX.ShowMsg("예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            lbReserveTimeHour.Focus()
            Call Me.enable_form()
            Return False
        End If

        If lbReserveTimeMinute.SelectedIndex = -1 Then
            Call FUNC_MSGBOX.ShowMsg("예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            lbReserveTimeMinute.Focus()
            Call Me.enable_form()
            Return False
        End If

        If lbReserveEndHour.SelectedIndex = -1 Then
            Call FUNC_MSGBOX.ShowMsg("예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            lbReserveEndHour.Focus()
            Call Me.enable_form()
            Return False
        End If
        If lbReserveEndMinute.SelectedIndex = -1 Then
            Call FUNC_MSGBOX.ShowMsg("예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            lbReserveEndMinute.Focus()
            Call Me.enable_form()
            Return False
        End If

        ' Both times are built on the same fixed day so that only hour and minute are compared.
        ' Equal times pass, for example 10:00 to 10:00, and only a start after the end is
        ' rejected.
        Dim atime As Date = New Date(1900, 1, 1, CInt(RcCode.fnCtype(lbReserveTimeHour.SelectedItem).fnCode(0)), CInt(RcCode.fnCtype(lbReserveTimeMinute.SelectedItem).fnCode(0)), 0)
        Dim btime As Date = New Date(1900, 1, 1, CInt(RcCode.fnCtype(lbReserveEndHour.SelectedItem).fnCode(0)), CInt(RcCode.fnCtype(lbReserveEndMinute.SelectedItem).fnCode(0)), 0)

        If atime > btime Then
            Call FUNC_MSGBOX.ShowMsg("종료시간이 시작시간보다 빠를 수 없습니다. 시간을 확인하여 주세요.", MsgBoxStyle.Exclamation)
            Call Me.enable_form()
            Return False
        End If

        ' A member limit of zero is treated as not entered.
        If txtGuestCount.GetMoneyValueInt = 0 Then
            Call FUNC_MSGBOX.ShowMsg("제한 인원을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtGuestCount.Focus()
            Call Me.enable_form()
            Return False
        End If

        ' At least one weekday must be checked.
        If chkSunTF.Checked = False And chkMonTF.Checked = False And chkTueTF.Checked = False And chkWedTF.Checked = False And chkThuTF.Checked = False And chkFriTF.Checked = False And chkSatTF.Checked = False Then
            Call FUNC_MSGBOX.ShowMsg("적용할 요일을 선택하여 주세요..", MsgBoxStyle.Exclamation)
            Call Me.enable_form()
            Return False
        End If

        Return True

    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If Me.fnFormValidCheck = False Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Takes the day from the start picker and the time from the lists, with seconds set to
            ' zero. For example, a chosen hour code of 7 and minute code of 30 give that day at
            ' 07:30:00.
            Dim stime As DateTime = New DateTime(dtpStartDate.Value.Year, dtpStartDate.Value.Month, dtpStartDate.Value.Day, CInt(RcCode.fnCtype(lbReserveTimeHour.SelectedItem).fnCode(0)), CInt(RcCode.fnCtype(lbReserveTimeMinute.SelectedItem).fnCode(0)), CInt(0))
            ' This is built even when the unlimited box is checked; in that case the disabled end
            ' picker's value is still sent.
            Dim etime As DateTime = New DateTime(dtpEndDate.Value.Year, dtpEndDate.Value.Month, dtpEndDate.Value.Day, CInt(RcCode.fnCtype(lbReserveEndHour.SelectedItem).fnCode(0)), CInt(RcCode.fnCtype(lbReserveEndMinute.SelectedItem).fnCode(0)), CInt(0))

            ' One procedure serves both insert and update, selected by @ReserveTimeKey. Its scalar
            ' result is converted with CInt, and zero or less is treated as a failure below.
            Dim intRtn As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVETIME_INSERT",
                                                 New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                 New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                                                 New SqlClient.SqlParameter("@StartDate", stime),
                                                 New SqlClient.SqlParameter("@EndDate", etime),
                                                 New SqlClient.SqlParameter("@UnlimitTF", chkUnlimitTF.Checked),
                                                 New SqlClient.SqlParameter("@ReserveRoomKey", cboReserveRoom.fnGetSelectedKey),
                                                 New SqlClient.SqlParameter("@CoachUserName", RcCode.fnGetComboTextValue(cboReserveUserName)),
                                                 New SqlClient.SqlParameter("@MemberLimit", txtGuestCount.GetMoneyValueInt),
                                                 New SqlClient.SqlParameter("@SunTF", chkSunTF.Checked),
                                                 New SqlClient.SqlParameter("@MonTF", chkMonTF.Checked),
                                                 New SqlClient.SqlParameter("@TueTF", chkTueTF.Checked),
                                                 New SqlClient.SqlParameter("@WedTF", chkWedTF.Checked),
                                                 New SqlClient.SqlParameter("@ThuTF", chkThuTF.Checked),
                                                 New SqlClient.SqlParameter("@FriTF", chkFriTF.Checked),
                                                 New SqlClient.SqlParameter("@SatTF", chkSatTF.Checked),
                                                 New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked)))


            If intRtn > 0 Then
                ' The work log entry and the confirmation message depend only on whether a key was
                ' passed in, not on anything the procedure returns.
                If intReserveTimeKey = 0 Then
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 예약 시간 등록", 0)
                    Call FUNC_MSGBOX.ShowMsg("새로운 예약 시간이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 예약 시간 수정", 0)
                    Call FUNC_MSGBOX.ShowMsg("예약 시간이 변경되었습니다.", MsgBoxStyle.Information)
                End If
                ' Setting DialogResult closes the modal dialog and tells the caller the save
                ' succeeded. A failed save leaves the dialog open for another try.
                Me.DialogResult = DialogResult.OK
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception

            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            ' Runs after validation has passed, whether the save succeeded, failed or threw, so
            ' the form is never left locked.
            Call Me.enable_form()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub block_form()
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False
    End Sub

    Private Sub enable_form()
        pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' When the unlimited box is checked, the end date cannot be edited, and fnFormValidCheck skips
    ''' the date range check.
    ''' </summary>
    Private Sub chkUnlimitTF_CheckedChanged() Handles chkUnlimitTF.CheckedChanged

        dtpEndDate.Enabled = Not chkUnlimitTF.Checked

    End Sub
End Class
