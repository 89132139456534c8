' Shows the logged-in user's saved messages, filtered by a search keyword, and lets the user add,
' edit, delete and pick one. Loading the form, searching, and any add, edit or delete the user
' confirms all rebuild the list through UpdateList_Message. Selecting a row caches its full text
' in strMessage. The OK button needs that text to be non-empty, and the caller reads it through
' fnGetMessage. The form's default button switches between Search and OK depending on whether the
' search box has focus.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmSavedMessageList

    ''' <summary>
    ''' Full text of the selected row, with its line breaks kept; it is empty when nothing is
    ''' selected.
    ''' </summary>
    Dim strMessage As String = ""


    Private Sub frmSavedMessageList_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Call UpdateList_Message()

    End Sub


    ''' <summary>
    ''' Returns the raw stored text, not the flattened caption shown in the list, so line breaks
    ''' survive.
    ''' </summary>
    Public Function fnGetMessage() As String
        Return strMessage
    End Function


    Private Sub UpdateList_Message()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Percent signs are removed from the keyword before it is sent; an empty box sends an
            ' empty keyword.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOSMS_SAVED_SELECT",
                                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@SearchKeyword", txtSearchKeyword.Text.Replace("%", "")))


            lvMessage.BeginUpdate()
            lvMessage.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The caption is flattened to one line: CR becomes a space and LF is dropped,
                    ' so "a" CR LF "b" shows as "a b". The Tag keeps the whole row in an RcCode so
                    ' later handlers can read MessageKey and MessageText.
                    lvMessage.Items.Add(dr("MessageText").ToString.Replace(vbCr, " ").Replace(vbLf, ""), 0).Tag = New RcCode("", dr)
                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Runs in Finally so the list repaints and the cursor resets even when the query
            ' throws.
            lvMessage.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        Call UpdateList_Message()
    End Sub


    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call UpdateList_Message()
    End Sub


    Private Sub btnMessageAdd_Click(sender As Object, e As EventArgs) Handles btnMessageAdd.Click
        Try
            Dim frm = New frmConfigSavedMessageAdd()
            ' The list reloads only when the editor closes with OK; a cancelled editor leaves it
            ' untouched.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call UpdateList_Message()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnMessageModify_Click(sender As Object, e As EventArgs) Handles btnMessageModify.Click
        Call sbMessageModify()
    End Sub


    Private Sub lvMessage_DoubleClick(sender As Object, e As EventArgs) Handles lvMessage.DoubleClick
        Call sbMessageModify()
    End Sub


    Private Sub sbMessageModify()
        If lvMessage.SelectedItems.Count = 0 Then
            Call ShowMsg("수정할 메시지를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' Only the first selected item is used; its MessageKey goes to the editor's
            ' constructor, unlike the parameterless call used for adding.
            Dim frm = New frmConfigSavedMessageAdd(CInt(RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("MessageKey")))
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call UpdateList_Message()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnMessageRemove_Click(sender As Object, e As EventArgs) Handles btnMessageRemove.Click
        If lvMessage.SelectedItems.Count = 0 Then
            Call ShowMsg("삭제할 메시지를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Deletion goes ahead only when the answer is Yes; No exits before the database is
        ' touched.
        If ShowMsg("선택한 메시지를 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            Dim objResult As Object
            objResult = DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOSMS_SAVED_DELETE",
                                                   New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                   New SqlParameter("@MessageKey", CInt(RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("MessageKey"))))
            ' The list reloads whatever value the delete procedure returns.
            Call UpdateList_Message()
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Blocks closing with OK until a row has set strMessage.
        If strMessage.Length = 0 Then
            Call ShowMsg("저장 메시지를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub lvMessage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMessage.SelectedIndexChanged
        ' Clearing on deselection keeps OK from returning text from an earlier selection.
        If lvMessage.SelectedItems.Count = 0 Then
            strMessage = ""
            Exit Sub
        End If
        Try
            strMessage = CStr(RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("MessageText"))
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub txtSearchKeyword_GotFocus(sender As Object, e As EventArgs) Handles txtSearchKeyword.GotFocus
        ' While the search box has focus, Enter runs a search instead of confirming the dialog.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtSearchKeyword_Leave(sender As Object, e As EventArgs) Handles txtSearchKeyword.Leave
        ' Leaving the box makes OK the default button again.
        Me.AcceptButton = btnOk
    End Sub

End Class
