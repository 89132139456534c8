' Lets the logged-in user view, reorder and show or hide list columns stored per user in the
' database. Loading fills the list view from a select procedure, and each selection change stores
' the chosen row's Idx in intIdx. The up/down buttons and the visibility toggle send that Idx to
' update procedures and then reload the list. The reload keeps intIdx across clearing the items,
' so the same row is selected again after each change. Each database call shows a wait cursor and
' reports exceptions through fnErrorReport.
Imports RiverControl
Imports RiverControl.RcCode
Imports System.Data.SqlClient

Public Class frmListColumnModify
    ''' <summary>
    ''' Holds the Idx value of the selected row, or 0 when nothing is selected; every action handler
    ''' reads 0 as no selection.
    ''' </summary>
    Private intIdx As Integer = 0
    Private Sub frmListColumnModify_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call UpdateList_ListColumn()
    End Sub

    Private Sub UpdateList_ListColumn()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_VITAMIN_LISTCOLUMN_USERSET_SELECT", New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            lvListColumn.BeginUpdate()
            ' Clearing the items can raise SelectedIndexChanged with no selection, which resets
            ' intIdx to 0, so it is saved and restored to let the loop reselect the row.
            Dim intKeepIdx As Integer = intIdx
            lvListColumn.Items.Clear()
            intIdx = intKeepIdx
            Dim strColumnText As String = ""
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    strColumnText = row("ColumnText").ToString()
                    ' The generic labels are swapped for configured names only when those names
                    ' are non-empty.
                    If strColumnText = "기타정보1" AndAlso VARS.VAR_ETC1_NAME.Length > 0 Then strColumnText = VARS.VAR_ETC1_NAME
                    If strColumnText = "기타정보2" AndAlso VARS.VAR_ETC2_NAME.Length > 0 Then strColumnText = VARS.VAR_ETC2_NAME
                    Dim lvItem As ListViewItem = lvListColumn.Items.Add(strColumnText, 0)
                    ' Needed so the per-subitem fore colors below take effect.
                    lvItem.UseItemStyleForSubItems = False
                    ' The whole row travels in the Tag so later handlers can read Idx and
                    ' DefaultTF through fnCtype(...).fnCodeRow.
                    lvItem.Tag = New RcCode("", row)
                    ' The second column marks visibility, and the third marks system-default rows
                    ' that cannot be toggled.
                    If CType(row("ViewTF"), Boolean) Then
                        lvItem.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                    Else
                        lvItem.SubItems.Add("×").ForeColor = Color.OrangeRed
                    End If
                    If CType(row("DefaultTF"), Boolean) Then
                        lvItem.SubItems.Add("변경할 수 없음").ForeColor = Color.OrangeRed
                    Else
                        lvItem.SubItems.Add("")
                    End If

                    ' Selecting here raises SelectedIndexChanged, which writes the same Idx back
                    ' into intIdx.
                    If intIdx = CType(row("Idx"), Integer) Then
                        lvItem.Selected = True
                    End If
                Next
            End If

        Catch ex As Exception : fnErrorReport(Me.Text, ex)
        Finally
            lvListColumn.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btnOrderUp_Click(sender As Object, e As EventArgs) Handles btnOrderUp.Click
        ' Both a stored Idx and a selected item are required before swapping.
        If intIdx = 0 Or lvListColumn.SelectedItems.Count = 0 Then ShowMsg("순서를 변경할 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim TargetIdx As Integer = 0
        ' The first item cannot move up, so nothing happens. For example, a selection at position
        ' 3 swaps with the Idx of the item at position 2.
        If lvListColumn.SelectedItems(0).Index > 0 Then
            TargetIdx = CType(fnCtype(lvListColumn.Items(lvListColumn.SelectedItems(0).Index - 1).Tag).fnCodeRow("Idx"), Integer)
            If sbOrderSwap(intIdx, TargetIdx) Then
                UpdateList_ListColumn()
            End If
        End If
    End Sub

    Private Sub btnOrderDown_Click(sender As Object, e As EventArgs) Handles btnOrderDown.Click
        If intIdx = 0 Or lvListColumn.SelectedItems.Count = 0 Then ShowMsg("순서를 변경할 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim TargetIdx As Integer = 0
        ' The last item cannot move down, so nothing happens.
        If lvListColumn.SelectedItems(0).Index < lvListColumn.Items.Count - 1 Then
            TargetIdx = CType(fnCtype(lvListColumn.Items(lvListColumn.SelectedItems(0).Index + 1).Tag).fnCodeRow("Idx"), Integer)
            If sbOrderSwap(intIdx, TargetIdx) Then
                UpdateList_ListColumn()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the procedure call does not throw, and the callers reload only in
    ''' that case.
    ''' </summary>
    Private Function sbOrderSwap(ByVal Idx As Integer, ByVal TargetIdx As Integer) As Boolean
        sbOrderSwap = False
        Try
            Me.Cursor = Cursors.WaitCursor

            DBCONN.fnGetExecProcScalar(0, "CS_VITAMIN_LISTCOLUMN_USERSET_UPDATE_ORDER", _
                                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                        New SqlParameter("@Idx", Idx), _
                                        New SqlParameter("@TargetIdx", TargetIdx))
            sbOrderSwap = True
        Catch ex As Exception : fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnVisibleChange_Click(sender As Object, e As EventArgs) Handles btnVisibleChange.Click
        Call sbVisibleChange()
    End Sub

    Private Sub lvListColumn_DoubleClick(sender As Object, e As EventArgs) Handles lvListColumn.DoubleClick
        Call sbVisibleChange()
    End Sub

    ''' <summary>
    ''' Used by both the button and a double-click on the list.
    ''' </summary>
    Private Sub sbVisibleChange()
        If intIdx = 0 Or lvListColumn.SelectedItems.Count = 0 Then ShowMsg("표시를 변경할 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' System-default rows are refused before any database call.
        If CType(fnCtype(lvListColumn.SelectedItems(0).Tag).fnCodeRow("DefaultTF"), Boolean) Then ShowMsg("시스템 기본값은 변경을 할 수 없습니다.", MsgBoxStyle.Exclamation) : Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the Idx is sent, so the procedure decides the new visibility, and the reload
            ' shows the resulting mark.
            DBCONN.fnGetExecProcScalar(0, "CS_VITAMIN_LISTCOLUMN_USERSET_UPDATE", _
                                             New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Idx", intIdx))
            Call UpdateList_ListColumn()
        Catch ex As Exception : fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lvListColumn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvListColumn.SelectedIndexChanged
        ' An empty selection resets intIdx to 0, which the guards treat as nothing selected.
        If lvListColumn.SelectedItems.Count = 0 Then intIdx = 0 : Exit Sub
        Try
            intIdx = CType(fnCtype(lvListColumn.SelectedItems(0).Tag).fnCodeRow("Idx"), Integer)
        Catch ex As Exception : fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
