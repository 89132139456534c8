''' <summary>
''' Dialog that collects attendance options: loading labels the in/out toggle and sets up the SMS
''' option, OK locks the controls around the form check, restores them and returns OK to the caller,
''' and rsTimeDiv switches the date and time pickers off.
''' </summary>
Public Class frmMemberAttendAddAll

    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    Private Sub frmMemberAttendAddAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rdoAttendType.fnSetOnText = VARS_ATTEND.VARS_ATTEND_IN_NAME
        rdoAttendType.fnSetOffText = VARS_ATTEND.VARS_ATTEND_OUT_NAME

        ' The SMS box is checked and usable only when auto SMS is on for attend-in or attend-out;
        ' with both off it stays unchecked and disabled.
        chkSmsSendTF.Checked = VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_IN).UseTF Or VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_OUT).UseTF
        chkSmsSendTF.Enabled = VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_IN).UseTF Or VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_OUT).UseTF

        FORM_LOAD_COMPLETE_TF = True
    End Sub

    Private Function fnFormValidCheck() As Boolean

        ' btnOk_Click re-enables these on either outcome.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If


        pnlMain.Enabled = True
        btnOk.Enabled = True
        btnCancel.Enabled = True

        ' On a form shown with ShowDialog, setting DialogResult closes it.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub rsTimeDiv_CheckedChanged() Handles rsTimeDiv.CheckedChanged
        ' Checked disables both pickers; unchecked enables them again.
        dtpAttendDate.Enabled = Not rsTimeDiv.Checked
        dtpAttendTime.Enabled = Not rsTimeDiv.Checked
    End Sub
End Class
