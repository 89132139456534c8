''' <summary>
''' Shows messages through one message-box form that is created once and reused. Before reuse it is
''' hidden if still visible, because ShowDialog cannot be called on a visible form, and any failure
''' returns Cancel.
''' </summary>
Module FUNC_MSGBOX
    Dim frmResult As New RiverControl.frmMessageBox("엔트로FIT", My.Resources.galnozo_icon_16, My.Settings.CONFIT_MSGBOX_SOUND_TF)
    Public Function ShowMsg(ByVal Message As String, ByVal BoxStyle As MsgBoxStyle) As System.Windows.Forms.DialogResult
        Try
            If frmResult.Visible Then
                frmResult.Visible = False
            End If

            frmResult.SetMessage(Message, BoxStyle)
            Return frmResult.ShowDialog
        Catch ex As Exception
            Return Windows.Forms.DialogResult.Cancel
        End Try
    End Function
End Module
