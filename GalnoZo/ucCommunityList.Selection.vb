' Handles commands and selection tracking for the memo, plan and business-log lists of
' ucCommunityList. Each list's SelectedIndexChanged handler stores the chosen row's key in a field
' (intMemoKey, intPlanKey, intBizLogKey) and resets it to 0 when nothing is selected. The memo
' commands read that key, so 0 means "no memo chosen". After any change the server accepts,
' update_list reloads the lists. rsPlanViewDiv switches the plan view between the calendar and the
' list.
Imports RiverControl

Partial Public Class ucCommunityList
    Inherits uc00UserControl

    Private Sub sbMemberCounselModify()
        ' Both the stored key and a live list selection are required before editing.
        If intMemoKey = 0 Or lvMemo.SelectedItems.Count = 0 Then
            ShowMsg("수정할 메모를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Dim oFrm As New frmPrivateMemoAdd(intMemoKey)
            If oFrm.ShowDialog = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnMemoRemove_Click(sender As Object, e As EventArgs) Handles btnMemoRemove.Click
        ' Only the stored key is checked here, not the list selection.
        If intMemoKey = 0 Then
            ShowMsg("삭제할 메모를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("선택한 메모를 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        Try
            ' The scalar result is not inspected, so the work log and list refresh run whenever no
            ' exception occurs.
            fnGetServerReqScalar("CS_USER_MEMO_DELETE",
                                 New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                 New SqlClient.SqlParameter("@MemoKey", intMemoKey)
                                 )
            fnAddWorking(WORK_DELETE, "메모 삭제", 0)

            update_list()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnMemoGroup_Click(sender As Object, e As EventArgs) Handles btnMemoGroup.Click
        Try
            Dim oFrm As New frmPrivateMemoGroupList
            oFrm.ShowDialog()

            ' The group dialog may have added or removed groups, so the combo is cleared before
            ' refilling to avoid duplicate entries.
            cboMemoGroup.Items.Clear()
            fnSetAutoComboMemoGroup(cboMemoGroup, "메모 분류")
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnMemoExcel_Click(sender As Object, e As EventArgs) Handles btnMemoExcel.Click
        ' Exports the rows currently in lvMemo, using the code page from the application settings.
        RcExcel.fnExcelOutput(lvMemo, "메모", My.Settings.CONFIG_EXCEL_CODEPAGE)
        fnAddWorking(WORK_RUN, "메모 엑셀 변환", 0)
    End Sub

    Private Sub lvPlan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPlan.SelectedIndexChanged
        If lvPlan.SelectedItems.Count = 0 Then
            intPlanKey = 0
            Exit Sub
        End If
        Try
            ' Each item's Tag holds an RcCode-wrapped data row, and the key is read from its
            ' PlanKey column.
            intPlanKey = CInt(RcCode.fnCtype(lvPlan.SelectedItems(0).Tag).fnCodeRow("PlanKey"))

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The calendar supplies the plan key directly as Idx, so calendar and list selections share
    ''' intPlanKey.
    ''' </summary>
    Private Sub calPlan_ItemSelect(ItemDiv As String, Idx As Integer)
        intPlanKey = Idx
    End Sub

    Private Sub lvBizLog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBizLog.SelectedIndexChanged
        If lvBizLog.SelectedItems.Count = 0 Then
            intBizLogKey = 0
            Exit Sub
        End If
        Try
            intBizLogKey = CInt(RcCode.fnCtype(lvBizLog.SelectedItems(0).Tag).fnCodeRow("BizLogKey"))

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub lvMemo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemo.SelectedIndexChanged
        If lvMemo.SelectedItems.Count = 0 Then
            intMemoKey = 0
            Exit Sub
        End If
        Try
            intMemoKey = CInt(RcCode.fnCtype(lvMemo.SelectedItems(0).Tag).fnCodeRow("MemoKey"))
            ' Besides recording the key, the memo's contents are shown with LF breaks turned into
            ' CRLF for the TextBox.
            txtMemoContents.Text = RcCode.fnCtype(lvMemo.SelectedItems(0).Tag).fnCodeRow("MemoContents").ToString.Replace(vbLf, vbNewLine)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub rsPlanViewDiv_CheckedChanged() Handles rsPlanViewDiv.CheckedChanged
        ' Exactly one plan view is visible: checked shows the calendar, unchecked shows lvPlan.
        UcCalendar1.Visible = rsPlanViewDiv.Checked
        lvPlan.Visible = Not rsPlanViewDiv.Checked
    End Sub

End Class
