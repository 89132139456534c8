' Sets up the kiosk form and routes its keyboard and mouse input. Load brings the member-input
' panel to the top, applies configuration and starts Timer1, which Closing stops again. Digit keys
' feed sbNumInput and Enter submits through sbOk, so the kiosk works from a keypad alone.
' Alt+Enter and Escape switch between maximized and normal window states. Dragging the header
' panel moves the window.
Imports System.ComponentModel
Partial Public Class frmKiosk
    Inherits frm00ShowDialog

    Public WithEvents imgAttendWeek As ImageList

    Private Sub frmKiosk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pnlKiosk.Dock = DockStyle.Fill
        pnlMemberInfo.BringToFront()
        ' The input panel is brought to the front last, so it sits above the member-info panel
        ' when the kiosk opens.
        pnlInputMember.BringToFront()


        update_config()

        Timer1.Start()
    End Sub

    Private Sub frmKiosk_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Timer1.Stop()
    End Sub

    Private Sub frmKiosk_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.Alt AndAlso e.KeyCode = Keys.Enter Then
            If Me.WindowState = FormWindowState.Normal Then
                Me.WindowState = FormWindowState.Maximized
                e.Handled = True
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
                e.Handled = True
            End If
        End If

        Select Case e.KeyCode
            Case Keys.D0, Keys.NumPad0
                sbNumInput("0")
            Case Keys.D1, Keys.NumPad1
                sbNumInput("1")
            Case Keys.D2, Keys.NumPad2
                sbNumInput("2")
            Case Keys.D3, Keys.NumPad3
                sbNumInput("3")
            Case Keys.D4, Keys.NumPad4
                sbNumInput("4")
            Case Keys.D5, Keys.NumPad5
                sbNumInput("5")
            Case Keys.D6, Keys.NumPad6
                sbNumInput("6")
            Case Keys.D7, Keys.NumPad7
                sbNumInput("7")
            Case Keys.D8, Keys.NumPad8
                sbNumInput("8")
            Case Keys.D9, Keys.NumPad9
                sbNumInput("9")
            Case Keys.Back
                btnDel.PerformClick()
            Case Keys.Enter
                ' Alt is excluded so that Alt+Enter only maximizes the window and does not also
                ' submit the number.
                If pnlInputMember.Visible AndAlso Not e.Alt Then
                    sbOk()
                    e.Handled = True
                End If
            ' All other keys are marked handled, so only digits, Backspace and Enter reach the
            ' rest of the form's key handling.
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub frmKiosk_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Back Then
            ' Backspace returns to the input screen only while member details are shown.
            If pnlMemberInfo.Visible Then
                btnBackToInput.PerformClick()
                e.Handled = True
            End If
        End If
    End Sub

#Region "영역 : Move"
    Private Sub pnlHeadMove_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlHeadMove.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Call ReleaseCapture()
            ' Reporting a left click on the caption lets Windows drag the window by this panel as
            ' if it were the title bar.
            Call SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
            Dim temp1x As Integer = Me.Location.X
            Dim temp1y As Integer = Me.Location.Y
            Dim temp2x As Integer = Me.Location.X
            Dim temp2y As Integer = Me.Location.Y
            If (temp1x <> temp2x) Or (temp1y <> temp2y) Then
                Me.Location = New System.Drawing.Point(temp2x, temp2y)
            End If
        End If
    End Sub
#End Region

#Region "변경관련"
    Private Sub update_init()
        ' Window behaviour comes from saved user settings, so each kiosk can differ without code
        ' changes. Called from New, before the window exists: changing ShowInTaskbar afterwards
        ' recreates it.
        Me.TopMost = My.Settings.CONFIG_KIOSK_TOPMOST
        Me.ShowInTaskbar = My.Settings.CONFIG_KIOSK_TASKBAR_VIEW

        ' The header shows the company title from the login values.
        txtCompanyTitle.Text = VARS_LOGIN_COMPANY_TITLE
    End Sub
#End Region
End Class
