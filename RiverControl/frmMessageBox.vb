''' <summary>
''' The programme's MsgBox: FUNC_MSGBOX keeps one and shows every ShowMsg through it. SetMessage
''' takes the text and a MsgBoxStyle; the buttons, the default button (DefaultButton2/3) and the
''' icon come from the style as MsgBox has them, and ShowDialog returns the clicked button's
''' result. Esc and the close box give the Cancel button's result, or with no Cancel button the
''' last button's (No for YesNo, OK for OKOnly). With the sound flag the icon's system sound plays.
''' </summary>
Public Class frmMessageBox
    Inherits frmRcDialog

    Private blnSoundTF As Boolean
    Private picIcon As PictureBox
    Private lblMessage As Label
    Private pnlButtons As FlowLayoutPanel
    Private msgStyle As MsgBoxStyle = MsgBoxStyle.OkOnly
    Friend arrButtons As New List(Of Button)

    Public Sub New(strProgramTitle As String, iconProgram As Icon, blnSound As Boolean)
        blnSoundTF = blnSound
        sbSetForm(strProgramTitle, iconProgram, 380, 140)
        TopMost = True
        picIcon = New PictureBox With {.Location = New Point(16, 20), .Size = New Size(32, 32), .SizeMode = PictureBoxSizeMode.CenterImage}
        lblMessage = New Label With {.Location = New Point(60, 20), .AutoSize = False}
        pnlButtons = New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 44, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(8, 6, 8, 6), .BackColor = Color.FromArgb(240, 240, 240)}
        Controls.AddRange({picIcon, lblMessage, pnlButtons})
    End Sub

    ''' <summary>The results of the buttons, left to right, for the button group of the style.</summary>
    Friend Shared Function fnGetButtonResults(style As MsgBoxStyle) As DialogResult()
        Select Case style And 7
            Case MsgBoxStyle.OkCancel : Return {DialogResult.OK, DialogResult.Cancel}
            Case MsgBoxStyle.AbortRetryIgnore : Return {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
            Case MsgBoxStyle.YesNoCancel : Return {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
            Case MsgBoxStyle.YesNo : Return {DialogResult.Yes, DialogResult.No}
            Case MsgBoxStyle.RetryCancel : Return {DialogResult.Retry, DialogResult.Cancel}
            Case Else : Return {DialogResult.OK}
        End Select
    End Function

    Private Shared Function fnGetButtonText(result As DialogResult) As String
        Select Case result
            Case DialogResult.Cancel : Return "취소"
            Case DialogResult.Abort : Return "중단"
            Case DialogResult.Retry : Return "다시 시도"
            Case DialogResult.Ignore : Return "무시"
            Case DialogResult.Yes : Return "예"
            Case DialogResult.No : Return "아니요"
            Case Else : Return "확인"
        End Select
    End Function

    Public Sub SetMessage(strMessage As String, BoxStyle As MsgBoxStyle)
        msgStyle = BoxStyle
        lblMessage.Text = strMessage
        Select Case BoxStyle And &H70
            Case MsgBoxStyle.Critical : picIcon.Image = SystemIcons.Error.ToBitmap
            Case MsgBoxStyle.Question : picIcon.Image = SystemIcons.Question.ToBitmap
            Case MsgBoxStyle.Exclamation : picIcon.Image = SystemIcons.Warning.ToBitmap
            Case MsgBoxStyle.Information : picIcon.Image = SystemIcons.Information.ToBitmap
            Case Else : picIcon.Image = Nothing
        End Select

        pnlButtons.Controls.Clear()
        arrButtons.Clear()
        For Each result As DialogResult In fnGetButtonResults(BoxStyle)
            Dim btn As New RiverButton With {.Text = fnGetButtonText(result), .DialogResult = result, .Size = New Size(84, 28)}
            btn.SetButtonStyle = RiverButton.ButtonColorStyle.White
            arrButtons.Add(btn)
        Next
        ' The panel fills right to left, so the last button goes in first.
        For i As Integer = arrButtons.Count - 1 To 0 Step -1
            pnlButtons.Controls.Add(arrButtons(i))
        Next

        Dim intDefault As Integer = Math.Min((BoxStyle And &H300) >> 8, arrButtons.Count - 1)
        AcceptButton = arrButtons(intDefault)
        CancelButton = If(arrButtons.FirstOrDefault(Function(b) b.DialogResult = DialogResult.Cancel), arrButtons.Last)
        ActiveControl = arrButtons(intDefault)

        ' The text wraps at 300 px and the window grows with it.
        lblMessage.Size = TextRenderer.MeasureText(strMessage, Font, New Size(300, 0), TextFormatFlags.WordBreak)
        ClientSize = New Size(Math.Max(300, lblMessage.Right + 20), Math.Max(picIcon.Bottom, lblMessage.Bottom) + 24 + pnlButtons.Height)
    End Sub

    ''' <summary>The close box ends a modal form with Cancel; it stands for the Cancel button here.</summary>
    Private Sub frmMessageBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = DialogResult.Cancel AndAlso CancelButton IsNot Nothing Then
            DialogResult = CancelButton.DialogResult
        End If
    End Sub

    Private Sub frmMessageBox_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not blnSoundTF Then Exit Sub
        Select Case msgStyle And &H70
            Case MsgBoxStyle.Critical : Media.SystemSounds.Hand.Play()
            Case MsgBoxStyle.Question : Media.SystemSounds.Question.Play()
            Case MsgBoxStyle.Exclamation : Media.SystemSounds.Exclamation.Play()
            Case MsgBoxStyle.Information : Media.SystemSounds.Asterisk.Play()
            Case Else : Media.SystemSounds.Beep.Play()
        End Select
    End Sub
End Class
