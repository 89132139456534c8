' Drives the settings form's lists of coaching divisions, coaching items within a division,
' lockers, workout wear and discount programs. Selecting a row copies its key from the row's Tag
' into a field. Add and modify open an editor dialog and reload the list only when the dialog
' returns OK. Delete and up/down call a stored procedure, passing the logged-in user key, and then
' reload the list. intCoachDivKey scopes the coaching-item actions, while the single field intKey
' is written by the selection handlers of the coaching-item, locker, wear and discount lists;
' every handler sends exceptions to fnErrorReport with the form title instead of letting them
' escape.
Imports System.Data.SqlClient
Imports RiverControl.RcCode

Partial Public Class frmConfigBasic
    Inherits GalnoZo.frm00ShowDialog

#Region "코칭 구분"
    ' 코칭 구분 추가
    Private Sub btnCoachDivAdd_Click(sender As Object, e As EventArgs) Handles btnCoachDivAdd.Click
        ' Without a key the editor dialog is built for a new division, unlike the modify path,
        ' which passes intCoachDivKey; the list reloads only on OK, so cancelling leaves it
        ' untouched.
        Try
            Dim frm As New frmConfigCoachDivAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_coach_div()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ' 코칭 구분 수정
    Private Sub btnCoachDivModify_Click(sender As Object, e As EventArgs) Handles btnCoachDivModify.Click
        ' The button and a double-click on the list both go through sbCoachDivModify, so they
        ' share the same selection guard and reload behaviour.
        Call sbCoachDivModify()
    End Sub

    Private Sub lvCoachDiv_DoubleClick(sender As Object, e As EventArgs) Handles lvCoachDiv.DoubleClick
        Call sbCoachDivModify()
    End Sub

    ''' <summary>
    ''' Opens the division editor with the stored key and reloads the division list after a
    ''' confirmed save.
    ''' </summary>
    Private Sub sbCoachDivModify()
        ' A key of 0 means no division is held. Because Or evaluates both sides, the guard needs
        ' both a stored key and a visible selected row before the editor opens.
        If intCoachDivKey = 0 Or lvCoachDiv.SelectedItems.Count = 0 Then
            Call ShowMsg("수정할 코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim frm As New frmConfigCoachDivAdd(intCoachDivKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_coach_div()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 코칭 구분 삭제
    Private Sub btnCoachDivRemove_Click(sender As Object, e As EventArgs) Handles btnCoachDivRemove.Click
        ' This uses the same two-part guard as modify, so deletion never runs with key 0.
        If intCoachDivKey = 0 Or lvCoachDiv.SelectedItems.Count = 0 Then
            Call ShowMsg("삭제할 코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            ' The answer is tested against No rather than for Yes, so only an explicit No stops
            ' the deletion.
            If ShowMsg("선택한 구분을 삭제하시겠습니까?" & vbCrLf & _
                       "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The procedure's scalar result is discarded here, whereas the locker and wear
                    ' deletions read theirs as a count and branch on it.
                    Call fnGetExecProcScalar(0, "CS_USER_COACHDIV_DELETE", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@CoachDivKey", intCoachDivKey))
                    ' The key is cleared before the reload so that modify, remove, reorder and
                    ' coaching-item add cannot act on the key of the deleted row until a new
                    ' division is chosen.
                    intCoachDivKey = 0
                    ' A delete entry is recorded in the work log with 0 as the last argument,
                    ' after the database call has succeeded.
                    Call fnAddWorking(WORK_DELETE, "[설정] 코칭 구분 삭제", 0)
                    Call ShowMsg("선택한 구분이 삭제되었습니다.", MsgBoxStyle.Information)
                    Call update_coach_div()
                Catch ex As Exception
                    Call fnErrorReport(Me.Text, ex)
                Finally
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
    ' 코칭 구분 Up
    Private Sub btnCoachDivUp_Click(sender As Object, e As EventArgs)
        ' Reordering needs both a stored key and a selected row, because the neighbour is found
        ' through the selected item's index.
        If intCoachDivKey = 0 Or lvCoachDiv.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intUpKey As Integer = 0
                ' Index 0 is the top row, so moving it up does nothing and shows no message. For a
                ' selection at index 3, the neighbour is the item at index 2.
                If lvCoachDiv.SelectedItems.Item(0).Index > 0 Then
                    ' The neighbour's key comes from its Tag through fnCode("CoachDivKey"), the
                    ' same way the selected division's key is obtained elsewhere.
                    intUpKey = fnCtype(lvCoachDiv.Items.Item(lvCoachDiv.SelectedItems.Item(0).Index - 1).Tag).fnCode("CoachDivKey")
                    ' The selected key goes in as @Key1 and the neighbour as @Key2. The list is
                    ' then rebuilt from the database, so the new order shown comes from the stored
                    ' data and not from moving list items locally.
                    Call fnGetExecProcScalar(0, "CS_USER_COACHDIV_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intCoachDivKey), _
                                             New SqlParameter("@Key2", intUpKey))
                    Call update_coach_div()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                ' The cursor is reset here even though this handler never sets the wait cursor.
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ' 코칭 구분 Down
    Private Sub btnCoachDivDown_Click(sender As Object, e As EventArgs) Handles btnCoachDivDown.Click
        If intCoachDivKey = 0 Or lvCoachDiv.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intDnKey As Integer = 0
                ' Items.Count - 1 is the last index. With 5 items, a selection at index 4 fails
                ' this test, so the bottom row cannot move down, while index 2 swaps with index 3.
                If lvCoachDiv.SelectedItems.Item(0).Index < lvCoachDiv.Items.Count - 1 Then
                    ' The key of the item below is read with fnCode("CoachDivKey"), matching the
                    ' up handler.
                    intDnKey = fnCtype(lvCoachDiv.Items.Item(lvCoachDiv.SelectedItems.Item(0).Index + 1).Tag).fnCode("CoachDivKey")
                    Call fnGetExecProcScalar(0, "CS_USER_COACHDIV_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intCoachDivKey), _
                                             New SqlParameter("@Key2", intDnKey))
                    Call update_coach_div()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
#End Region

#Region "코칭"
    ' 코칭 선택
    Private Sub lvCoachTemp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCoachTemp.SelectedIndexChanged
        ' This event also fires when the selection is cleared, and resetting intKey to 0 then
        ' makes the modify and remove guards reject the action.
        If lvCoachTemp.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' The coaching-item key is read from the row Tag through fnCode. A failure here is
                ' reported, and intKey keeps whatever value it held before.
                intKey = fnCtype(lvCoachTemp.SelectedItems.Item(0).Tag).fnCode("CoachTempKey")
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 코칭 추가
    Private Sub btnCoachTempAdd_Click(sender As Object, e As EventArgs) Handles btnCoachTempAdd.Click
        ' Coaching items belong to a division, so adding one needs intCoachDivKey, which is passed
        ' to the editor.
        If intCoachDivKey = 0 Then
            Call ShowMsg("코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim frm As New frmConfigCoachTempAdd(intCoachDivKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_coach_temp()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 코칭 수정
    Private Sub btnCoachTempModify_Click(sender As Object, e As EventArgs) Handles btnCoachTempModify.Click
        Call sbCoachTempModify()
    End Sub

    Private Sub lvCoachTemp_DoubleClick(sender As Object, e As EventArgs) Handles lvCoachTemp.DoubleClick
        Call sbCoachTempModify()
    End Sub

    Private Sub sbCoachTempModify()
        ' The division is checked first, so the user is asked for a division before being asked
        ' for a coaching item.
        If intCoachDivKey = 0 Then
            Call ShowMsg("코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        ElseIf intKey = 0 Or lvCoachTemp.SelectedItems.Count = 0 Then
            Call ShowMsg("수정할 코칭을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                ' The editor gets both the division key and the item key, so the item is edited
                ' within its division.
                Dim frm As New frmConfigCoachTempAdd(intCoachDivKey, intKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_coach_temp()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 코칭 삭제
    Private Sub btnCoachTempRemove_Click(sender As Object, e As EventArgs) Handles btnCoachTempRemove.Click
        ' The same division-then-item guard order as modify applies before the delete
        ' confirmation.
        If intCoachDivKey = 0 Then
            Call ShowMsg("코칭 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        ElseIf intKey = 0 Or lvCoachTemp.SelectedItems.Count = 0 Then
            Call ShowMsg("삭제할 코칭을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            If ShowMsg("선택한 코칭을 삭제하시겠습니까?" & vbCrLf & _
                       "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The deletion procedure receives the item key together with its division key.
                    Call fnGetExecProcScalar(0, "CS_USER_COACHTEMP_DELETE", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@CoachTempKey", intKey), _
                                             New SqlParameter("@CoachDivKey", intCoachDivKey))
                    ' intKey is cleared after the delete so that no later action reuses the
                    ' removed item's key; the coaching list is then reloaded.
                    intKey = 0
                    Call fnAddWorking(WORK_DELETE, "[설정] 코칭 삭제", 0)
                    Call ShowMsg("선택한 코칭이 삭제되었습니다.", MsgBoxStyle.Information)
                    Call update_coach_temp()
                Catch ex As Exception
                    Call fnErrorReport(Me.Text, ex)
                Finally
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
#End Region

#Region "사물함"
    ' 사물함 선택
    Private Sub lvLocker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLocker.SelectedIndexChanged
        ' An empty selection resets the shared intKey, so locker modify, remove and reorder refuse
        ' to run.
        If lvLocker.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' Locker keys are read with fnCodeRow, not fnCode as in the coaching sections,
                ' using the column name "LockerKey".
                intKey = fnCtype(lvLocker.SelectedItems.Item(0).Tag).fnCodeRow("LockerKey")
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 사물함 추가
    Private Sub btnLockerAdd_Click(sender As Object, e As EventArgs) Handles btnLockerAdd.Click
        ' The locker editor is created without a key for a new entry, and the locker list reloads
        ' only on OK.
        Try
            Dim frm As New frmConfigLockerAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_locker()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ' 사물함 수정
    Private Sub btnLockerModify_Click(sender As Object, e As EventArgs) Handles btnLockerModify.Click
        Call sbLockerModify()
    End Sub

    Private Sub lvLocker_DoubleClick(sender As Object, e As EventArgs) Handles lvLocker.DoubleClick
        Call sbLockerModify()
    End Sub

    ''' <summary>
    ''' Editing needs a locker key; after a confirmed save the locker list is rebuilt.
    ''' </summary>
    Private Sub sbLockerModify()
        ' Only intKey is tested here, while the locker up/down handlers also require a selected
        ' row.
        If intKey = 0 Then
            Call ShowMsg("수정할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim frm As New frmConfigLockerAdd(intKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_locker()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 사물함 삭제
    Private Sub btnLockerRemove_Click(sender As Object, e As EventArgs) Handles btnLockerRemove.Click
        If intKey = 0 Then
            Call ShowMsg("삭제할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            ' As in the other deletions, any answer except No goes ahead.
            If ShowMsg("선택한 사물함을 삭제하시겠습니까?" & vbCrLf & _
                       "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The scalar result from the delete procedure is kept as an integer and
                    ' decides which message appears.
                    Dim intAssignCount As Integer = fnGetExecProcScalar(0, "CS_USER_LOCKER_DELETE", _
                                                                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                                        New SqlParameter("@LockerKey", intKey))
                    ' A result of exactly 1 counts as a successful delete, which logs the action
                    ' and reloads the list. Any other value, such as 0, shows the in-use message
                    ' and leaves the list as it is.
                    If intAssignCount = 1 Then
                        Call fnAddWorking(WORK_DELETE, "[설정] 사물함 삭제", 0)
                        Call ShowMsg("선택한 사물함이 삭제되었습니다.", MsgBoxStyle.Information)
                        Call update_locker()
                    Else
                        ' No log entry is written and no reload happens on this path, so the
                        ' locker stays selected and intKey is unchanged.
                        Call ShowMsg("사용중인 사물함은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    Call fnErrorReport(Me.Text, ex)
                Finally
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
    ' 사물함 Up
    Private Sub btnLockerUp_Click(sender As Object, e As EventArgs) Handles btnLockerUp.Click
        ' Reordering lockers needs both the key and a selected row, because the neighbour is found
        ' by index.
        If intKey = 0 Or lvLocker.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intUpKey As Integer = 0
                ' The top locker (index 0) is skipped silently. Otherwise the locker at index - 1
                ' is the swap partner, for example index 1 with index 0.
                If lvLocker.SelectedItems.Item(0).Index > 0 Then
                    intUpKey = fnCtype(lvLocker.Items.Item(lvLocker.SelectedItems.Item(0).Index - 1).Tag).fnCodeRow("LockerKey")
                    ' The locker swap takes the same arguments as the division swap: the selected
                    ' key as @Key1 and the neighbour as @Key2. A reload follows.
                    Call fnGetExecProcScalar(0, "CS_USER_LOCKER_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intKey), _
                                             New SqlParameter("@Key2", intUpKey))
                    Call update_locker()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ' 사물함 Down
    Private Sub btnLockerDown_Click(sender As Object, e As EventArgs) Handles btnLockerDown.Click
        If intKey = 0 Or lvLocker.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 사물함을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intDnKey As Integer = 0
                ' For the last row, index equals Items.Count - 1, so no swap is made.
                If lvLocker.SelectedItems.Item(0).Index < lvLocker.Items.Count - 1 Then
                    intDnKey = fnCtype(lvLocker.Items.Item(lvLocker.SelectedItems.Item(0).Index + 1).Tag).fnCodeRow("LockerKey")
                    Call fnGetExecProcScalar(0, "CS_USER_LOCKER_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intKey), _
                                             New SqlParameter("@Key2", intDnKey))
                    Call update_locker()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
#End Region

#Region "운동복"
    ' 운동복 선택
    Private Sub lvWear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvWear.SelectedIndexChanged
        ' Clearing the wear selection sets intKey to 0, the value that every wear action rejects.
        If lvWear.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' Wear keys are read with fnCodeRow using the "WearKey" column.
                intKey = fnCtype(lvWear.SelectedItems.Item(0).Tag).fnCodeRow("WearKey")
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 운동복 추가
    Private Sub btnWearAdd_Click(sender As Object, e As EventArgs) Handles btnWearAdd.Click
        ' A new wear entry is created through the editor without a key, and the list reloads only
        ' when the dialog confirms.
        Try
            Dim frm As New frmConfigWearAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_wear()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ' 운동복 수정
    Private Sub btnWearModify_Click(sender As Object, e As EventArgs) Handles btnWearModify.Click
        Call sbWearModify()
    End Sub

    Private Sub lvWear_DoubleClick(sender As Object, e As EventArgs) Handles lvWear.DoubleClick
        Call sbWearModify()
    End Sub

    ''' <summary>
    ''' Editing wear needs a nonzero intKey, which the editor receives as its argument.
    ''' </summary>
    Private Sub sbWearModify()
        If intKey = 0 Then
            Call ShowMsg("수정할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim frm As New frmConfigWearAdd(intKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_wear()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 운동복 삭제
    Private Sub btnWearRemove_Click(sender As Object, e As EventArgs) Handles btnWearRemove.Click
        If intKey = 0 Then
            Call ShowMsg("삭제할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            If ShowMsg("선택한 운동복을 삭제하시겠습니까?" & vbCrLf & _
                       "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> Windows.Forms.DialogResult.No Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' As with lockers, the returned scalar is treated as the number of rows
                    ' deleted.
                    Dim intWearCount As Integer = fnGetExecProcScalar(0, "CS_USER_WEAR_DELETE", _
                                                                      New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                                      New SqlParameter("@WearKey", intKey))
                    ' Only a count of 1 logs the deletion and reloads the list. Any other value
                    ' means the wear item is reported as in use and nothing else changes.
                    If intWearCount = 1 Then
                        Call fnAddWorking(WORK_DELETE, "[설정] 운동복 삭제", 0)
                        Call ShowMsg("선택한 운동복이 삭제되었습니다.", MsgBoxStyle.Information)
                        Call update_wear()
                    Else
                        Call ShowMsg("사용중인 운동복은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    Call fnErrorReport(Me.Text, ex)
                Finally
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
    ' 운동복 Up
    Private Sub btnWearUp_Click(sender As Object, e As EventArgs) Handles btnWearUp.Click
        ' Reordering wear needs both a stored key and a selected row.
        If intKey = 0 Or lvWear.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intUpKey As Integer = 0
                ' For index 0 there is no row above, so nothing is swapped.
                If lvWear.SelectedItems.Item(0).Index > 0 Then
                    intUpKey = fnCtype(lvWear.Items.Item(lvWear.SelectedItems.Item(0).Index - 1).Tag).fnCodeRow("WearKey")
                    ' Swaps the order of the selected wear item with the one above it through the
                    ' wear swap procedure, then reloads.
                    Call fnGetExecProcScalar(0, "CS_USER_WEAR_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intKey), _
                                             New SqlParameter("@Key2", intUpKey))
                    Call update_wear()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ' 운동복 Down
    Private Sub btnWearDown_Click(sender As Object, e As EventArgs) Handles btnWearDown.Click
        If intKey = 0 Or lvWear.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 운동복을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim intDnKey As Integer = 0
                ' The bottom row cannot move down because no item exists at index + 1.
                If lvWear.SelectedItems.Item(0).Index < lvWear.Items.Count - 1 Then
                    intDnKey = fnCtype(lvWear.Items.Item(lvWear.SelectedItems.Item(0).Index + 1).Tag).fnCodeRow("WearKey")
                    ' Passes the selected wear key and the key of the row below to the swap
                    ' procedure, then reloads.
                    Call fnGetExecProcScalar(0, "CS_USER_WEAR_UPDATE_SWAP", _
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                             New SqlParameter("@Key1", intKey), _
                                             New SqlParameter("@Key2", intDnKey))
                    Call update_wear()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
#End Region

#Region "할인 프로그램"
    ' 할인 프로그램 선택
    Private Sub lvDiscount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDiscount.SelectedIndexChanged
        ' Discount selection follows the same pattern and writes the same intKey field that the
        ' locker and wear lists use.
        If lvDiscount.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' Discount keys are read with fnCodeRow using the "DiscountKey" column.
                intKey = fnCtype(lvDiscount.SelectedItems.Item(0).Tag).fnCodeRow("DiscountKey")
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ' 할인 프로그램 추가
    Private Sub btnDiscountAdd_Click(sender As Object, e As EventArgs) Handles btnDiscountAdd.Click
        ' Without a key the discount editor is built for a new program, and the discount list
        ' reloads only on OK.
        Try
            Dim frm As New frmConfigDiscountAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_discount()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ' 할인 프로그램 수정
    Private Sub lvDiscount_DoubleClick(sender As Object, e As EventArgs) Handles lvDiscount.DoubleClick
        ' A double-click and the modify button both run sbDiscountModify.
        Call sbDiscountModify()
    End Sub

    Private Sub btnDiscountModify_Click(sender As Object, e As EventArgs) Handles btnDiscountModify.Click
        Call sbDiscountModify()
    End Sub

    ''' <summary>
    ''' The guard tests only intKey before the discount editor opens with that key; a confirmed save
    ''' reloads the discount list.
    ''' </summary>
    Private Sub sbDiscountModify()
        If intKey = 0 Then
            Call ShowMsg("수정할 할인 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Dim frm As New frmConfigDiscountAdd(intKey)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call update_discount()
                End If
            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
#End Region

End Class
