''' <summary>
''' Dialog that returns OK only when the reason text box is not empty; if it is empty, it shows an
''' exclamation message and stays open.
''' </summary>
Public Class frmMemberDelayAddAll
    Private Sub frmMemberDelayAddAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtDelayName.Text.Length = 0 Then
            ShowMsg("연장 사유를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
