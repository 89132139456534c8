''' <summary>
''' Collects a bulk-edit choice of member fields: each field's input control is usable only while
''' its checkbox is ticked, and OK confirms the ticked set before closing. Load fills the five combo
''' boxes, disables them, and applies custom captions to the two extra-info checkboxes. The
''' CheckedChanged handlers keep each input's Enabled state in step with its checkbox. The OK
''' handler builds a label list and a count from the ticked boxes, rejects an empty selection, asks
''' for confirmation, and sets DialogResult.OK. The form writes no member data itself; the chosen
''' values stay in its controls.
''' </summary>
Public Class frmMemberModifyAll
    Private Sub frmMemberModifyAll_Load(sender As Object, e As EventArgs) Handles Me.Load
        FUNC_COMBO.fnSetAutoComboGroup(Me.cboMemberGroup, "그룹 선택")
        FUNC_COMBO.fnSetAutoComboLoginUserName(Me.cboUserName, "미지정")
        FUNC_COMBO.fnSetAutoComboAgeRange(Me.cboAgeRange, "연령대 선택")
        FUNC_COMBO.fnSetAutoComboRegReason(Me.cboRegReason, "운동 목적")
        FUNC_COMBO.fnSetAutoComboAdverChannel(Me.cboAdverChannel, "유입 경로")
        ' The combo boxes start disabled to match their unticked checkboxes; the CheckedChanged
        ' handlers below re-enable them.
        Me.cboMemberGroup.Enabled = False
        Me.cboUserName.Enabled = False
        Me.cboAgeRange.Enabled = False
        Me.cboAgeRange.Enabled = False
        Me.cboRegReason.Enabled = False
        Me.cboAdverChannel.Enabled = False

        ' The configured names replace the designer captions only when they are non-empty. The OK
        ' handler reads these captions back when it builds its confirmation text.
        If VARS.VAR_ETC1_NAME.Length > 0 Then Me.chkEtcInfo1TF.Text = VARS.VAR_ETC1_NAME
        If VARS.VAR_ETC2_NAME.Length > 0 Then Me.chkEtcInfo2TF.Text = VARS.VAR_ETC2_NAME
    End Sub

    Private Sub chkMemberGroupTF_CheckedChanged() Handles chkMemberGroupTF.CheckedChanged
        ' Every handler follows this pattern: the input's Enabled state mirrors its checkbox, so
        ' unticking a box disables the input again.
        Me.cboMemberGroup.Enabled = Me.chkMemberGroupTF.Checked
    End Sub

    Private Sub chkUserNameTF_CheckedChanged() Handles chkUserNameTF.CheckedChanged
        Me.cboUserName.Enabled = Me.chkUserNameTF.Checked
    End Sub

    Private Sub chkAgeRangeTF_CheckedChanged() Handles chkAgeRangeTF.CheckedChanged
        Me.cboAgeRange.Enabled = Me.chkAgeRangeTF.Checked
    End Sub

    Private Sub chkGenderTF_CheckedChanged() Handles chkGenderTF.CheckedChanged
        Me.rsGender.Enabled = Me.chkGenderTF.Checked
    End Sub


    Private Sub chkNickNameTF_CheckedChanged() Handles chkNickNameTF.CheckedChanged
        Me.txtNickName.Enabled = Me.chkNickNameTF.Checked
    End Sub

    Private Sub chkTelMemoTF_CheckedChanged() Handles chkJobNameTF.CheckedChanged
        Me.txtJobName.Enabled = Me.chkJobNameTF.Checked
    End Sub

    Private Sub chkCompanyTitleTF_CheckedChanged() Handles chkCompanyTitleTF.CheckedChanged
        Me.txtCompanyTitle.Enabled = Me.chkCompanyTitleTF.Checked
    End Sub

    Private Sub chkJobPartTF_CheckedChanged() Handles chkJobPartTF.CheckedChanged
        Me.txtJobPart.Enabled = Me.chkJobPartTF.Checked
    End Sub

    Private Sub chkRegDateTF_CheckedChanged() Handles chkRegDateTF.CheckedChanged
        Me.dtpRegDate.Enabled = Me.chkRegDateTF.Checked
    End Sub

    Private Sub chkEtcInfo1TF_CheckedChanged() Handles chkEtcInfo1TF.CheckedChanged
        Me.txtEtcInfo1.Enabled = Me.chkEtcInfo1TF.Checked
    End Sub

    Private Sub chkEtcInfo2TF_CheckedChanged() Handles chkEtcInfo2TF.CheckedChanged
        Me.txtEtcInfo2.Enabled = Me.chkEtcInfo2TF.Checked
    End Sub

    Private Sub chkRegReasonTF_CheckedChanged() Handles chkRegReasonTF.CheckedChanged
        Me.cboRegReason.Enabled = Me.chkRegReasonTF.Checked
    End Sub

    Private Sub chkAdverChannelTF_CheckedChanged() Handles chkAdverChannelTF.CheckedChanged
        Me.cboAdverChannel.Enabled = Me.chkAdverChannelTF.Checked
    End Sub

    Private Sub chkBodyCheckDayTF_CheckedChanged() Handles chkBodyCheckDayTF.CheckedChanged
        Me.dtpBodyCheckDay.Enabled = Me.chkBodyCheckDayTF.Checked
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' sText collects one label per ticked box, each followed by ", ", and nCount counts them.
        ' The labels follow the order of these checks, not the order of the controls on screen.
        Dim sText As String = ""
        Dim nCount As Integer = 0
        If Me.chkMemberGroupTF.Checked = True Then
            sText += "회원 등급, "
            nCount += 1
        End If

        If Me.chkUserNameTF.Checked = True Then
            sText += "담당자, "
            nCount += 1
        End If

        If Me.chkGenderTF.Checked = True Then
            sText += "성별, "
            nCount += 1
        End If

        If Me.chkAgeRangeTF.Checked = True Then
            sText += "연령대, "
            nCount += 1
        End If

        If Me.chkNickNameTF.Checked = True Then
            sText += "별명, "
            nCount += 1
        End If

        If Me.chkJobNameTF.Checked = True Then
            sText += "전화 메모, "
            nCount += 1
        End If

        If Me.chkCompanyTitleTF.Checked = True Then
            sText += "직장명, "
            nCount += 1
        End If

        If Me.chkJobPartTF.Checked = True Then
            sText += "부서, "
            nCount += 1
        End If

        If Me.chkRegReasonTF.Checked = True Then
            sText += "운동 목적, "
            nCount += 1
        End If

        If Me.chkAdverChannelTF.Checked = True Then
            sText += "유입 경로, "
            nCount += 1
        End If

        If Me.chkBodyCheckDayTF.Checked = True Then
            sText += "체력측정일, "
            nCount += 1
        End If

        If Me.chkRegDateTF.Checked = True Then
            sText += "등록 일자, "
            nCount += 1
        End If

        If Me.chkEtcInfo1TF.Checked = True Then
            ' The checkbox caption is used here so that a custom name set during Load appears in
            ' the prompt.
            sText += Me.chkEtcInfo1TF.Text + ", "
            nCount += 1
        End If

        If Me.chkEtcInfo2TF.Checked = True Then
            sText += Me.chkEtcInfo2TF.Text + ", "
            nCount += 1
        End If

        ' If no box is ticked, a warning is shown and the handler returns without setting
        ' DialogResult, so the form stays open.
        If nCount = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 항목을 체크하여 주세요.", Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Trim removes the trailing space and TrimEnd removes the final comma. For example, gender
        ' and nickname ticked give "성별, 별명, ", which becomes "성별, 별명", with nCount equal to 2.
        sText = sText.Trim().TrimEnd(","c)
        ' Answering No returns with the form still open. Only Yes reaches the next line.
        If FUNC_MSGBOX.ShowMsg("'" + sText + "'의 총 " + CStr(nCount) + "개의 항목을 일괄 수정합니다. 계속하시겠습니까?", Microsoft.VisualBasic.MsgBoxStyle.Question + Microsoft.VisualBasic.MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Setting DialogResult on a modally shown form closes it and makes ShowDialog return OK to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
