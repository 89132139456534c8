' Collects a company title, a user division and a region, and exposes them through getter
' functions. Loading fills both combos, and any edit to the text box or either combo reruns
' validation, which gates the OK button. OK and a confirmed Cancel close by setting DialogResult.
Imports RiverControl.RcCombo

Public Class frmUserRegisterStep2

    Private Sub frmUserRegisterStep2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboUserDiv(cboUserDiv, "업종 선택")
        RiverControl.RcCombo.fnSetComboWeatherArea(cboAddrIdx, "지역 선택")

    End Sub
    Function fnGetCompanyTitle() As String
        Return txtCompanyTitle.Text
    End Function
    Function fnGetUserDivKey() As Integer
        Return cboUserDiv.fnGetSelectedKey
    End Function
    Function fnGetAddrIdx() As Integer
        Return cboAddrIdx.fnGetSelectedKey
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Only a Yes answer sets Cancel; answering No leaves DialogResult unchanged, so the form
        ' stays open.
        If FUNC_MSGBOX.ShowMsg("회원가입을 취소하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub txtCompanyTitle_TextChanged(sender As Object, e As EventArgs) Handles txtCompanyTitle.TextChanged
        sbInputValidate()
    End Sub

    Private Sub cboUserDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUserDiv.SelectedIndexChanged
        sbInputValidate()
    End Sub
    Private Sub cboAddrIdx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAddrIdx.SelectedIndexChanged
        sbInputValidate()
    End Sub

    Private Sub sbInputValidate()
        ' All three conditions must hold: a title "A" with division key 3 but region key 0 keeps
        ' OK disabled.
        If txtCompanyTitle.Text.Length > 0 And cboUserDiv.fnGetSelectedKey > 0 And cboAddrIdx.fnGetSelectedKey > 0 Then
            btnOk.Enabled = True
        Else
            btnOk.Enabled = False
        End If
    End Sub
End Class
