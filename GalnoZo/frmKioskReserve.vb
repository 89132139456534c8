Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Kiosk reservation screen (opened modeless through its default instance, like frmKiosk): shows
''' today's slots; a member types a phone number and books through frmKioskReserveAdd.
''' </summary>
Public Class frmKioskReserve

    Private Sub frmKioskReserve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' TopMost comes from the kiosk setting, and btnOk_Click copies it to the child dialogs so
        ' they never open behind this screen.
        Me.TopMost = My.Settings.CONFIG_KIOSK_TOPMOST
        ' First fill of today's list; TimerRefresh repeats it on every tick.
        Call update_reserve()
    End Sub

    Private Sub TimerRefresh_Tick(sender As Object, e As EventArgs) Handles TimerRefresh.Tick
        Call update_reserve()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list each call. It runs on load, on every timer tick and after every
    ''' booking attempt.
    ''' </summary>
    Private Sub update_reserve()
        Try
            ' Now.Date is midnight of the current day, so only today's slots are asked for.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT_RESERVE",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ReserveDate", Now.Date))
            ' If the query throws, Clear is never reached and the list keeps its previous items.
            lvReserveToday.BeginUpdate()
            lvReserveToday.Items.Clear()
            For Each row As DataRow In dt.Rows
                With lvReserveToday.Items.Add(RcUserLib.fnFormatDateTime(row("StartDate"), "HH:mm") + "~" + RcUserLib.fnFormatDateTime(row("EndDate"), "HH:mm"))
                    ' Without this, the item's own style overrides the per-subitem ForeColor set
                    ' on the status column.
                    .UseItemStyleForSubItems = False
                    .Tag = New RcCode("", row)
                    .SubItems.Add(row("ReserveRoomName").ToString)
                    .SubItems.Add(row("CoachUserName").ToString)
                    .SubItems.Add(row("ReserveCount").ToString + " / " + row("MemberLimit").ToString + "명")
                    ' A slot counts as full when ReserveCount is at or above MemberLimit: 5 of 5
                    ' shows 마감 in orange-red, while 3 of 5 shows 예약 가능 in green.
                    If row("ReserveCount") >= row("MemberLimit") Then
                        .SubItems.Add("마감").ForeColor = Color.OrangeRed
                    Else
                        .SubItems.Add("예약 가능").ForeColor = Color.MediumSeaGreen
                    End If
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvReserveToday.EndUpdate()
        End Try
    End Sub

    Private Sub txtMobile_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMobile.KeyDown
        ' Pressing Enter in the phone box acts like the OK button.
        If e.KeyCode = Keys.Enter Then btnOk.PerformClick()
    End Sub

    ''' <summary>
    ''' The member confirms their name among the numbers that match (frmKioskMemberSelect), then
    ''' books in frmKioskReserveAdd.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Dashes and surrounding spaces are removed, so "010-1234-5678" becomes "01012345678". Any
        ' input of four or more characters passes, including just "5678".
        Dim strMobile As String = txtMobile.Text.Replace("-", "").Trim
        If strMobile.Length < 4 Then
            FUNC_MSGBOX.ShowMsg("휴대폰 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Try
            ' The member search runs inside frmKioskMemberSelect, which receives the cleaned
            ' digits.
            Dim frmSelect As New frmKioskMemberSelect(strMobile) With {.TopMost = Me.TopMost}
            Dim intMemberKey As Integer = 0
            If frmSelect.ShowDialog() = DialogResult.OK Then intMemberKey = frmSelect.fnGetMemberKey
            ' The key is 0 when the selection was cancelled, and then no booking form opens.
            If intMemberKey > 0 Then
                Dim frmAdd As New frmKioskReserveAdd(intMemberKey) With {.TopMost = Me.TopMost}
                frmAdd.ShowDialog()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' The Finally runs whatever happened, so the next member starts with an empty box and
            ' the list shows any new booking counts.
            txtMobile.Text = ""
            Call update_reserve()
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmKioskReserve_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing the timer stops further ticks, so update_reserve is not called on a closed
        ' form.
        TimerRefresh.Dispose()
    End Sub
End Class
