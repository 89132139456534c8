' Shows the logged-in user's memo groups in a list and lets the user add, edit, delete and reorder
' them. Every refresh reloads the rows from the CS_USER_MEMOGROUP_SELECT procedure, and each list
' item's Tag keeps its source row wrapped in an RcCode so later handlers can read MemoGroupKey
' back from the selection. Add and edit open frmPrivateMemoGroupAdd as a dialog and reload only
' when it returns OK, while delete and the up/down swaps call a server procedure and then reload.
' Every server call passes VARS_LOGIN_USER_KEY, and exceptions are reported through
' FUNC_COMMON.fnErrorReport with the form caption.
Imports RiverControl

Public Class frmPrivateMemoGroupList
    Private Sub frmPrivateMemoGroupList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call UpdateList_MemoGroup()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from scratch, so an empty result leaves the list cleared and the
    ''' rebuilt items carry no selection.
    ''' </summary>
    Private Sub UpdateList_MemoGroup()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBREQ.fnGetServerReqSelect("CS_USER_MEMOGROUP_SELECT",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            ' BeginUpdate is paired with the EndUpdate in Finally so the list repaints once after
            ' all rows are added.
            lvMemoGroup.BeginUpdate()
            lvMemoGroup.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    Dim STR As String = R("MemoGroupName").ToString()
                    ' Uses image index 0 for every item, and the RcCode in Tag is where modify,
                    ' delete and swap read MemoGroupKey.
                    lvMemoGroup.Items.Add(STR, 0).Tag = New RcCode("", R)
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMemoGroup.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub btnMessageAdd_Click(sender As Object, e As EventArgs) Handles btnMemoGroupAdd.Click
        Try
            Dim FRM As New frmPrivateMemoGroupAdd()
            ' The list is reloaded only on OK, so a cancelled dialog leaves it as it was.
            If FRM.ShowDialog = DialogResult.OK Then
                Call UpdateList_MemoGroup()
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnMessageModify_Click(sender As Object, e As EventArgs) Handles btnMemoGroupModify.Click
        Call sbMessageModify()
    End Sub


    Private Sub lvMessage_DoubleClick(sender As Object, e As EventArgs) Handles lvMemoGroup.DoubleClick
        Call sbMessageModify()
    End Sub

    ''' <summary>
    ''' The Modify button and a double-click on the list both run this routine, and it uses only the
    ''' first selected item.
    ''' </summary>
    Private Sub sbMessageModify()
        If lvMemoGroup.SelectedItems.Count = 0 Then
            ShowMsg("수정할 메시지를 선택하여 주세요.", vbExclamation)

        Else
            Try
                Dim nSelMessageKey As Integer

                nSelMessageKey = CInt(RcCode.fnCtype(lvMemoGroup.SelectedItems(0).Tag).fnCodeRow("MemoGroupKey"))

                ' Passes the selected key to the same dialog that the Add button opens without a
                ' key.
                Dim FRM As New frmPrivateMemoGroupAdd(nSelMessageKey)
                If FRM.ShowDialog = DialogResult.OK Then
                    Call UpdateList_MemoGroup()
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If

    End Sub

    Private Sub btnMessageRemove_Click(sender As Object, e As EventArgs) Handles btnMemoGroupRemove.Click
        If lvMemoGroup.SelectedItems.Count = 0 Then
            ShowMsg("삭제할 메모 분류를 선택하여 주세요.", vbExclamation)
            Exit Sub
        End If


        Dim STR As String = "선택한 메모 분류를 삭제하시겠습니까?" + vbCrLf +
                            "(마지막 확인 질문입니다.)"
        ' Any answer other than No goes on to the delete.
        If ShowMsg(STR, vbQuestion + vbYesNo) = DialogResult.No Then
            Exit Sub
        End If

        Try
            Call DBREQ.fnGetServerReqScalar("CS_USER_MEMOGROUP_DELETE",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemoGroupKey", CInt(RcCode.fnCtype(lvMemoGroup.SelectedItems(0).Tag).fnCodeRow("MemoGroupKey"))))

            UpdateList_MemoGroup()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#Region "순서 변경    "
    ''' <summary>
    ''' Swaps the selected group with the one above it. For example, with index 2 selected, Key1 is
    ''' item 2's key and Key2 is item 1's key, and both are sent to the swap procedure before the
    ''' list reloads.
    ''' </summary>
    Private Sub btnMemoGroupUp_Click(sender As Object, e As EventArgs) Handles btnMemoGroupUp.Click
        If lvMemoGroup.SelectedItems.Count = 0 Then
            ShowMsg("순서를 변경할 분류를 먼저 선택하여 주세요.", vbExclamation)
        Else
            Try
                Dim nKey1, nKey2 As Integer

                nKey1 = CInt(RcCode.fnCtype(lvMemoGroup.SelectedItems(0).Tag).fnCodeRow("MemoGroupKey"))
                nKey2 = 0

                ' At index 0 there is no item above, so nothing is sent and no message is shown.
                If lvMemoGroup.SelectedItems(0).Index > 0 Then
                    nKey2 = CInt(RcCode.fnCtype(lvMemoGroup.Items(lvMemoGroup.SelectedItems(0).Index - 1).Tag).fnCodeRow("MemoGroupKey"))

                    Call DBREQ.fnGetServerReqScalar("CS_USER_MEMOGROUP_UPDATE_SWAP",
                                                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                    New SqlClient.SqlParameter("@Key1", nKey1),
                                                    New SqlClient.SqlParameter("@Key2", nKey2))
                    Call UpdateList_MemoGroup()
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default

            End Try
        End If
    End Sub

    Private Sub btnMemoGroupDown_Click(sender As Object, e As EventArgs) Handles btnMemoGroupDown.Click
        If lvMemoGroup.SelectedItems.Count = 0 Then
            ShowMsg("순서를 변경할 분류를 먼저 선택하여 주세요.", vbExclamation)
        Else
            Try
                Dim nKey1, nKey2 As Integer

                nKey1 = CInt(RcCode.fnCtype(lvMemoGroup.SelectedItems(0).Tag).fnCodeRow("MemoGroupKey"))
                nKey2 = 0

                ' Guards the last item. With 5 items, index 4 is not less than 4, so the click
                ' does nothing.
                If lvMemoGroup.SelectedItems(0).Index < lvMemoGroup.Items.Count - 1 Then
                    ' Key2 comes from the item just below the selection, so the same swap
                    ' procedure moves the group down one place.
                    nKey2 = CInt(RcCode.fnCtype(lvMemoGroup.Items(lvMemoGroup.SelectedItems(0).Index + 1).Tag).fnCodeRow("MemoGroupKey"))

                    Call DBREQ.fnGetServerReqScalar("CS_USER_MEMOGROUP_UPDATE_SWAP",
                                                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                    New SqlClient.SqlParameter("@Key1", nKey1),
                                                    New SqlClient.SqlParameter("@Key2", nKey2))
                    Call UpdateList_MemoGroup()
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default

            End Try
        End If
    End Sub

#End Region
End Class
