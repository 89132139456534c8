' Handles the kiosk background and voice-prompt settings of the attendance configuration dialog.
' Each of six voice prompts pairs a combo box, a text box and a browse button. A selected key of
' -1 means a user file chosen through OpenFileDialog2, and any other key names a bundled mp3 under
' the application folder. Selection handlers enable, disable or clear the browse and play
' controls, and the play buttons build a path and pass it to sbPlayMessage. One WindowsMediaPlayer
' at a time is kept in mobjPlayer: each new preview stops the previous one, and closing the form
' stops the last.
Imports GalnoZo.FUNC_COMMON
Imports GalnoZo.FUNC_MSGBOX
Imports WMPLib

Partial Public Class frmConfigAttend
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Holds the player of the latest preview so the next preview or the form close can stop it;
    ''' Nothing when no preview has been started or after release.
    ''' </summary>
    Private mobjPlayer As WindowsMediaPlayer

    ''' <summary>
    ''' Can be called when nothing is playing, because a Nothing field is skipped; clearing the
    ''' field afterwards keeps a second call from stopping the same player again.
    ''' </summary>
    Private Sub sbReleasePlayer()
        If mobjPlayer IsNot Nothing Then
            mobjPlayer.controls.stop()
            mobjPlayer = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Tied to FormClosed so a preview started in this dialog stops when the dialog closes instead
    ''' of playing on.
    ''' </summary>
    Private Sub sbReleasePlayerOnClose(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        sbReleasePlayer()
    End Sub

    Private Sub btnOpenBackFile_Click(sender As Object, e As EventArgs) Handles btnOpenBackFile.Click
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                txtKioskBackUserFile.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only key 0 takes a user background file; any other key disables browsing and blanks the
    ''' path, so a stale file name is not kept with a type that does not use it.
    ''' </summary>
    Private Sub cboKioskBackType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKioskBackType.SelectedIndexChanged
        If cboKioskBackType.fnGetSelectedKey = 0 Then
            btnOpenBackFile.Enabled = True
        Else
            btnOpenBackFile.Enabled = False
            txtKioskBackUserFile.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The sender combo is enabled only when the option is checked and the list has at least one
    ''' entry; an empty list keeps it disabled even when checked.
    ''' </summary>
    Private Sub chkUseTodaySmsTF_CheckedChanged() Handles chkUseTodaySmsTF.CheckedChanged
        cboTodaySmsSender.Enabled = chkUseTodaySmsTF.Checked And cboTodaySmsSender.Items.Count > 0
    End Sub

    ''' <summary>
    ''' The six voice browse handlers all share OpenFileDialog2 and its settings; cancelling the
    ''' dialog leaves the text box unchanged.
    ''' </summary>
    Private Sub btnVoiceIn_Click(sender As Object, e As EventArgs) Handles btnVoiceIn.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceIn.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVoiceOut_Click(sender As Object, e As EventArgs) Handles btnVoiceOut.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceOut.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVoiceNoInput_Click(sender As Object, e As EventArgs) Handles btnVoiceNoInput.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceNoInput.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVoiceNoResult_Click(sender As Object, e As EventArgs) Handles btnVoiceNoResult.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceNoResult.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVoiceOver_Click(sender As Object, e As EventArgs) Handles btnVoiceOver.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceOver.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVoiceReIn_Click(sender As Object, e As EventArgs) Handles btnVoiceReIn.Click
        Try
            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                txtVoiceReIn.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Key -1 plays the user file from the text box; otherwise the key is padded to two digits to
    ''' form the bundled name, so key 3 gives StartupPath\mp3\in03.mp3. Key 0 leaves this button
    ''' disabled through the selection handler.
    ''' </summary>
    Private Sub btnPlayIn_Click(sender As Object, e As EventArgs) Handles btnPlayIn.Click
        If cboVoiceIn.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceIn.Text)
        Else
            ' PadLeft only adds zeros and never truncates, so a key of 100 or more keeps three
            ' digits, e.g. in100.mp3.
            sbPlayMessage(Application.StartupPath & "\mp3\in" & cboVoiceIn.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub

    Private Sub btnPlayOut_Click(sender As Object, e As EventArgs) Handles btnPlayOut.Click
        If cboVoiceOut.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceOut.Text)
        Else
            sbPlayMessage(Application.StartupPath & "\mp3\out" & cboVoiceOut.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub

    Private Sub btnPlayNoInput_Click(sender As Object, e As EventArgs) Handles btnPlayNoInput.Click
        If cboVoiceNoInput.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceNoInput.Text)
        Else
            sbPlayMessage(Application.StartupPath & "\mp3\noinput" & cboVoiceNoInput.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub
    Private Sub btnPlayNoResult_Click(sender As Object, e As EventArgs) Handles btnPlayNoResult.Click
        If cboVoiceNoResult.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceNoResult.Text)
        Else
            sbPlayMessage(Application.StartupPath & "\mp3\noresult" & cboVoiceNoResult.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub
    ''' <summary>
    ''' Re-entry uses the same in-prefixed file set as the entry prompt, so key 2 plays in02.mp3
    ''' here as well.
    ''' </summary>
    Private Sub btnPlayReIn_Click(sender As Object, e As EventArgs) Handles btnPlayReIn.Click
        If cboVoiceReIn.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceReIn.Text)
        Else
            sbPlayMessage(Application.StartupPath & "\mp3\in" & cboVoiceReIn.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub
    Private Sub btnPlayOver_Click(sender As Object, e As EventArgs) Handles btnPlayOver.Click
        If cboVoiceOver.fnGetSelectedKey = -1 Then
            sbPlayMessage(txtVoiceOver.Text)
        Else
            sbPlayMessage(Application.StartupPath & "\mp3\over" & cboVoiceOver.fnGetSelectedKey.ToString.PadLeft(2, "0"c) & ".mp3")
        End If
    End Sub

    ''' <summary>
    ''' Checks for an empty path first, then for the file's existence, and only then replaces the
    ''' player. A missing file shows a message with the path and leaves any current preview running.
    ''' The old player is stopped before the new one is created, so only one preview sounds at a
    ''' time. Exceptions are passed to fnErrorReport rather than thrown.
    ''' </summary>
    Private Sub sbPlayMessage(strFile As String)

        Dim objPlayer As WindowsMediaPlayer

        Try
            ' An empty path comes from custom mode (-1) before any file is chosen; the user is
            ' asked to select a sound file.
            If strFile.Length = 0 Then
                ShowMsg("음원 파일을 선택하여 주세요.", vbExclamation)
            Else
                If IO.File.Exists(strFile) Then
                    sbReleasePlayer()
                    objPlayer = New WindowsMediaPlayer()
                    mobjPlayer = objPlayer
                    If Not objPlayer Is Nothing Then
                        objPlayer.URL = strFile
                        ' Each preview plays at 100, the top of the player's 0 to 100 volume
                        ' scale.
                        objPlayer.settings.volume = 100
                        objPlayer.controls.play()
                    End If
                Else
                    ' The missing path is shown on its own line in brackets, so the user can see
                    ' exactly which file was looked for.
                    ShowMsg("선택한 경로의 파일을 찾을 수 없습니다." & ControlChars.CrLf & "(" & strFile & ")", vbExclamation)
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two separate rules apply. Key -1 enables browsing, and any other key disables it and clears
    ''' the typed path. Key 0 disables play, and every other key, including -1, enables it. The
    ''' other five selection handlers follow the same pattern for their own prompts.
    ''' </summary>
    Private Sub cboVoiceIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceIn.SelectedIndexChanged
        If cboVoiceIn.fnGetSelectedKey = -1 Then
            btnVoiceIn.Enabled = True
        Else
            btnVoiceIn.Enabled = False
            txtVoiceIn.Text = ""
        End If

        If cboVoiceIn.fnGetSelectedKey = 0 Then
            btnPlayIn.Enabled = False
        Else
            btnPlayIn.Enabled = True
        End If
    End Sub

    Private Sub cboVoiceOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceOut.SelectedIndexChanged
        If cboVoiceOut.fnGetSelectedKey = -1 Then
            btnVoiceOut.Enabled = True
        Else
            btnVoiceOut.Enabled = False
            txtVoiceOut.Text = ""
        End If

        If cboVoiceOut.fnGetSelectedKey = 0 Then
            btnPlayOut.Enabled = False
        Else
            btnPlayOut.Enabled = True
        End If
    End Sub

    Private Sub cboVoiceNoInput_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceNoInput.SelectedIndexChanged
        If cboVoiceNoInput.fnGetSelectedKey = -1 Then
            btnVoiceNoInput.Enabled = True
        Else
            btnVoiceNoInput.Enabled = False
            txtVoiceNoInput.Text = ""
        End If
        If cboVoiceNoInput.fnGetSelectedKey = 0 Then
            btnPlayNoInput.Enabled = False
        Else
            btnPlayNoInput.Enabled = True
        End If
    End Sub
    Private Sub cboVoiceNoResult_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceNoResult.SelectedIndexChanged
        If cboVoiceNoResult.fnGetSelectedKey = -1 Then
            btnVoiceNoResult.Enabled = True
        Else
            btnVoiceNoResult.Enabled = False
            txtVoiceNoResult.Text = ""
        End If
        If cboVoiceNoResult.fnGetSelectedKey = 0 Then
            btnPlayNoResult.Enabled = False
        Else
            btnPlayNoResult.Enabled = True
        End If
    End Sub
    Private Sub cboVoiceReIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceReIn.SelectedIndexChanged
        If cboVoiceReIn.fnGetSelectedKey = -1 Then
            btnVoiceReIn.Enabled = True
        Else
            btnVoiceReIn.Enabled = False
            txtVoiceReIn.Text = ""
        End If
        If cboVoiceReIn.fnGetSelectedKey = 0 Then
            btnPlayReIn.Enabled = False
        Else
            btnPlayReIn.Enabled = True
        End If
    End Sub
    Private Sub cboVoiceOver_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVoiceOver.SelectedIndexChanged
        If cboVoiceOver.fnGetSelectedKey = -1 Then
            btnVoiceOver.Enabled = True
        Else
            btnVoiceOver.Enabled = False
            txtVoiceOver.Text = ""
        End If
        If cboVoiceOver.fnGetSelectedKey = 0 Then
            btnPlayOver.Enabled = False
        Else
            btnPlayOver.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the Windows Device Manager console so the user can check device ports; a failed launch
    ''' is reported, not thrown.
    ''' </summary>
    Private Sub btnPortConfirm_Click(sender As Object, e As EventArgs) Handles btnPortConfirm.Click
        Try
            Call Process.Start("devmgmt.msc")
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The alarm option depends on the notify option. Unchecking notify also unchecks and locks the
    ''' alarm, so the alarm cannot stay on by itself. Checking notify again re-enables the alarm but
    ''' does not restore its earlier checked state.
    ''' </summary>
    Private Sub chkAttendNotifyTF_CheckedChanged() Handles chkAttendNotifyTF.CheckedChanged
        If chkAttendNotifyTF.Checked Then
            chkAttendNotifyAlarmTF.Enabled = True
        Else
            chkAttendNotifyAlarmTF.Checked = False
            chkAttendNotifyAlarmTF.Enabled = False
        End If
    End Sub
End Class
