''' <summary>
''' A 300×280 corner notice, shown while the message balance is empty, that recommends recharging
''' and closes by itself after intCloseSeconds.
''' </summary>
Public Class frmAdverPopup
    Inherits frmRcDialog

    Private WithEvents tmrClose As New Timer

    ''' <summary>
    ''' StartPosition is Manual, so the caller places the form; a close time under one second
    ''' becomes one second, e.g. 5 gives 5000 ms.
    ''' </summary>
    Public Sub New(strProgramTitle As String, iconProgram As Icon, intCloseSeconds As Integer)
        sbSetForm(strProgramTitle, iconProgram, 300, 280)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        fnAddLabel("메시지 잔액이 없습니다.", 16, 24, 268, 28, True).Font = New Font(Font.FontFamily, 13, FontStyle.Bold)
        fnAddLabel("회원에게 출석, 결제, 만료 안내를 보내려면 메시지를 충전하여 주세요." & vbCrLf & vbCrLf &
                   "[메시지 충전] 메뉴에서 바로 충전할 수 있습니다.", 16, 66, 268, 150)
        CancelButton = fnAddButton("닫기", 194, 238, 90, DialogResult.Cancel)
        ' The Click handler closes the form itself, since a button's DialogResult alone ends only
        ' a modal form.
        AddHandler CType(CancelButton, Button).Click, Sub() Close()
        tmrClose.Interval = Math.Max(1, intCloseSeconds) * 1000
    End Sub

    Private Sub frmAdverPopup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Counting starts when the form is first shown, and Tick stops the timer before closing so
        ' it fires once.
        tmrClose.Start()
    End Sub

    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        tmrClose.Stop()
        Close()
    End Sub
End Class
