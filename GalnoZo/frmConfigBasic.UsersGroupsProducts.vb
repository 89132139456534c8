' Event handlers and a list loader for this form's login-user, member-group, product-group,
' product, advertising-channel and coach-division lists. Each list item carries a
' RiverControl.RcCode in its Tag. Selection handlers read a key from that Tag into a shared field:
' intKey, intGroupKey or intCoachDivKey. The login-user, group and product lists all write intKey,
' so it holds the key of whichever of those lists changed selection last. Add and modify actions
' open an editor form and reload the list only on OK. Remove and reorder actions call stored
' procedures scoped by VARS.VARS_LOGIN_USER_KEY, then reload the affected list, and report any
' exception through FUNC_COMMON.fnErrorReport instead of letting it leave the handler.
Partial Public Class frmConfigBasic
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Rebuilds lvAdverChannel from CS_USER_ADVERCHANNEL_SELECT for the logged-in user. It
    ''' pre-selects the row whose AdverChannelKey equals intKey, so intKey must hold the wanted
    ''' channel key before the call. With intKey = 0, no row is selected unless a channel actually
    ''' has key 0.
    ''' </summary>
    Private Sub update_adverchannel()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' dt is a class-level field, so this result replaces whatever another loader last left
            ' in it.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ADVERCHANNEL_SELECT", { _
                     New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                 })

            With Me.lvAdverChannel
                ' Redraw is suspended while the list is cleared and refilled; the matching
                ' EndUpdate sits in Finally so it runs on every path.
                .BeginUpdate()

                .Items.Clear()
                ' A result with zero rows leaves the list empty, because Clear has already run.
                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        With .Items.Add("", 0)
                            .UseItemStyleForSubItems = False
                            ' The whole DataRow is wrapped in the Tag, which is where later
                            ' handlers read keys such as AdverChannelKey back from.
                            .Tag = New RiverControl.RcCode("", dr)
                            .Text = dr("AdverChannel").ToString
                            ' CType throws if AdverChannelKey is DBNull; the Catch then reports it
                            ' and the list keeps only the items added before that row.
                            If intKey = CType(dr("AdverChannelKey"), Integer) Then .Selected = True
                        End With
                    Next
                End If
            End With
        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs even when the query or the loop throws, so the list resumes painting and the
            ' wait cursor is removed.
            lvAdverChannel.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected login user's LoginKey into the shared intKey that the modify and remove
    ''' actions read.
    ''' </summary>
    Private Sub lvLoginUser_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLoginUser.SelectedIndexChanged
        ' A ListView raises this event with no selection while switching rows, so intKey is
        ' briefly 0 before the new item's key arrives.
        If lvLoginUser.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' If the Tag conversion throws, the error is reported and intKey keeps its
                ' previous value, which may come from another list.
                intKey = RiverControl.RcCode.fnCtype(lvLoginUser.SelectedItems(0).Tag).fnCodeRow("LoginKey")
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    Private Sub btnLoginUserAdd_Click(sender As Object, e As EventArgs) Handles btnLoginUserAdd.Click
        Try
            Dim frm As New frmConfigLoginUserAdd
            ' The list is reloaded only when the editor returns OK; Cancel leaves it as it was.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_loginuser()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnLoginUserModify_Click(sender As Object, e As EventArgs) Handles btnLoginUserModify.Click
        Call sbLoginUserModify()
    End Sub

    Private Sub lvLoginUser_DoubleClick(sender As Object, e As EventArgs) Handles lvLoginUser.DoubleClick
        Call sbLoginUserModify()
    End Sub
    ''' <summary>
    ''' Shared by the modify button and double-click. It checks only intKey, so it relies on the
    ''' last selection change having come from lvLoginUser.
    ''' </summary>
    Private Sub sbLoginUserModify()
        If intKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 로그인 사용자를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' Passing intKey to the editor's constructor tells it which login user to load.
            Dim frm As New frmConfigLoginUserAdd(intKey)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_loginuser()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnLoginUserRemove_Click(sender As Object, e As EventArgs) Handles btnLoginUserRemove.Click
        ' `Or` evaluates both tests; either a zero key or an empty selection stops the delete.
        If intKey = 0 Or lvLoginUser.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 로그인 사용자를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only an explicit No aborts; any other dialog result goes on to delete.
        If FUNC_MSGBOX.ShowMsg("선택한 사용자를 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The scalar result is not used; a failure shows up only as an exception.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_LOGINUSER_DELETE", { _
                   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                   New SqlClient.SqlParameter("@LoginKey", intKey)})
            ' The work log is written only after the procedure returns without throwing, and
            ' before the success message and reload.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "[설정] 로그인 사용자 삭제", 0)

            FUNC_MSGBOX.ShowMsg("선택한 로그인 사용자가 삭제되었습니다.", MsgBoxStyle.Information)
            ' Reloads the list so the deleted row disappears; the reload also drives the selection
            ' handler and so intKey again.
            update_loginuser()

        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern as the login-user list, but it reads GroupKey into the shared intKey.
    ''' </summary>
    Private Sub lvGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvGroup.SelectedIndexChanged
        If lvGroup.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' A failed conversion is reported and leaves intKey at its old value.
                intKey = RiverControl.RcCode.fnCtype(lvGroup.SelectedItems(0).Tag).fnCodeRow("GroupKey")
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If

    End Sub

    Private Sub btnLevelAdd_Click(sender As Object, e As EventArgs) Handles btnGroupAdd.Click
        Try
            Dim frm As New frmConfigGroupAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_group()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnLevelModify_Click(sender As Object, e As EventArgs) Handles btnGroupModify.Click
        Call sbGroupModify()
    End Sub

    Private Sub lvLevel_DoubleClick(sender As Object, e As EventArgs) Handles lvGroup.DoubleClick
        Call sbGroupModify()
    End Sub
    ''' <summary>
    ''' Shared by the group modify button and double-click; like the login-user variant, it tests
    ''' only intKey.
    ''' </summary>
    Private Sub sbGroupModify()
        If intKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmConfigGroupAdd(intKey)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_group()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnLevelRemove_Click(sender As Object, e As EventArgs) Handles btnLevelRemove.Click
        ' Guarding on lvGroup's selection too means a stale intKey from another list cannot delete
        ' a group unless a group row is selected.
        If intKey = 0 Or lvGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 그룹을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            DBCONN.fnGetExecProcScalar(0, "CS_USER_GROUP_DELETE", { _
                   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                   New SqlClient.SqlParameter("@GroupKey", intKey)})
            ' The log entry is added only after CS_USER_GROUP_DELETE succeeds.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "[설정] 회원 그룹 삭제", 0)

            FUNC_MSGBOX.ShowMsg("선택한 그룹이 삭제되었습니다.", MsgBoxStyle.Information)
            update_group()

        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected group one place up by swapping it with the row above. For example,
    ''' selecting index 2 swaps its key with the GroupKey at index 1.
    ''' </summary>
    Private Sub btnGroupUp_Click(sender As Object, e As EventArgs) Handles btnGroupUp.Click
        If intKey = 0 Or lvGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intOrder As Integer = 0

            ' At index 0 there is no row above, so nothing is called and no message is shown.
            If lvGroup.SelectedItems(0).Index > 0 Then
                intOrder = RiverControl.RcCode.fnCtype(lvGroup.Items(lvGroup.SelectedItems(0).Index - 1).Tag).fnCodeRow("GroupKey")

                ' Only the two keys are sent; the procedure itself exchanges their stored order,
                ' and the list shows the new order after the reload.
                DBCONN.fnGetExecProcScalar(0, "CS_USER_GROUP_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                ' Reloads the groups so the on-screen order matches the stored order after the
                ' swap.
                update_group()
            End If


        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' No wait cursor is set in this handler; Finally still resets the cursor to Default.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnGroupDown_Click(sender As Object, e As EventArgs) Handles btnGroupDown.Click
        If intKey = 0 Or lvGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intOrder As Integer = 0

            ' With 4 rows the last index is 3, so moving down works for indexes 0 to 2 and does
            ' nothing at index 3.
            If lvGroup.SelectedItems(0).Index < lvGroup.Items.Count - 1 Then
                ' The neighbour's key comes from the next row's Tag, so the list order must match
                ' the stored order for the swap to move only one place.
                intOrder = RiverControl.RcCode.fnCtype(lvGroup.Items(lvGroup.SelectedItems(0).Index + 1).Tag).fnCodeRow("GroupKey")

                DBCONN.fnGetExecProcScalar(0, "CS_USER_GROUP_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                update_group()
            End If


        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvProductGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProductGroup.SelectedIndexChanged
        If lvProductGroup.SelectedItems.Count = 0 Then
            intGroupKey = 0
        Else
            Try
                ' Product groups take their key by position (fnCode(0)) rather than by column
                ' name, so the Tag's first code must be the group key.
                intGroupKey = RiverControl.RcCode.fnCtype(lvProductGroup.SelectedItems(0).Tag).fnCode(0)
                ' update_product runs only when a product group becomes selected; clearing the
                ' selection zeroes intGroupKey but leaves the product list as it was.
                update_product()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub btnProductGroupAdd_Click(sender As Object, e As EventArgs) Handles btnProductGroupAdd.Click
        Try
            Dim frm As New frmConfigProductGroupAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_product_group()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnProductGroupModify_Click(sender As Object, e As EventArgs) Handles btnProductGroupModify.Click
        Call sbProductGroupModify()
    End Sub
    Private Sub lvProductGroup_DoubleClick(sender As Object, e As EventArgs) Handles lvProductGroup.DoubleClick
        Call sbProductGroupModify()
    End Sub

    Private Sub sbProductGroupModify()
        ' Uses intGroupKey, which only this list sets, together with the list's own selection.
        If intGroupKey = 0 Or lvProductGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 상품 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmConfigProductGroupAdd(intGroupKey)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_product_group()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnProductGroupRemove_Click(sender As Object, e As EventArgs) Handles btnProductGroupRemove.Click
        If intGroupKey = 0 Or lvProductGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 상품 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 그룹을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Deletes by intGroupKey under the logged-in user; the log, message and reload follow
            ' only if this call succeeds.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_GROUP_DELETE", { _
                   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                   New SqlClient.SqlParameter("@GroupKey", intGroupKey)})
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "[설정] 상품 그룹 삭제", 0)

            FUNC_MSGBOX.ShowMsg("선택한 그룹이 삭제되었습니다.", MsgBoxStyle.Information)
            update_product_group()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnProductGroupOrderUp_Click(sender As Object, e As EventArgs) Handles btnProductGroupOrderUp.Click
        If intGroupKey = 0 Or lvProductGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Dim intOrder As Integer = 0

            ' Index 0 is already first, so the up move is skipped there.
            If lvProductGroup.SelectedItems(0).Index > 0 Then
                ' The neighbour's key is read by position, as in the selection handler, so both
                ' sides of the swap use the same code.
                intOrder = RiverControl.RcCode.fnCtype(lvProductGroup.Items(lvProductGroup.SelectedItems(0).Index - 1).Tag).fnCode(0)

                DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_GROUP_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intGroupKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                update_product_group()
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnProductGroupOrderDown_Click(sender As Object, e As EventArgs) Handles btnProductGroupOrderDown.Click
        If intGroupKey = 0 Or lvProductGroup.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 그룹을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intOrder As Integer = 0

            ' For the last row, Index equals Count - 1 and the down move is skipped.
            If lvProductGroup.SelectedItems(0).Index < lvProductGroup.Items.Count - 1 Then
                intOrder = RiverControl.RcCode.fnCtype(lvProductGroup.Items(lvProductGroup.SelectedItems(0).Index + 1).Tag).fnCode(0)

                DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_GROUP_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intGroupKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                update_product_group()
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reads ProductKey into the shared intKey, overwriting any login-user or group key held there.
    ''' </summary>
    Private Sub lvProduct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProduct.SelectedIndexChanged
        If lvProduct.SelectedItems.Count = 0 Then
            intKey = 0
        Else
            Try
                ' If the conversion throws, intKey keeps the key from the previous selection.
                intKey = RiverControl.RcCode.fnCtype(lvProduct.SelectedItems(0).Tag).fnCodeRow("ProductKey")
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub btnSubjectAdd_Click(sender As Object, e As EventArgs) Handles btnProductAdd.Click
        Try
            Dim frm As New frmConfigProductAdd
            ' A new product is added through the editor without a key; OK reloads the product
            ' list.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_product()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnSubjectModify_Click(sender As Object, e As EventArgs) Handles btnProductModify.Click
        Call sbSubjectModify()
    End Sub

    Private Sub lvSubject_DoubleClick(sender As Object, e As EventArgs) Handles lvProduct.DoubleClick
        Call sbSubjectModify()
    End Sub

    Private Sub sbSubjectModify()
        ' Requires both a non-zero intKey and a selection in lvProduct before the editor opens.
        If intKey = 0 Or lvProduct.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmConfigProductAdd(intKey)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then update_product()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnSubjectRemove_Click(sender As Object, e As EventArgs) Handles btnProductRemove.Click
        ' Checking lvProduct's selection keeps a key left in intKey by another list from being
        ' used as a ProductKey here.
        If intKey = 0 Or lvProduct.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 프로그램을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The procedure receives intKey as @ProductKey; the log and reload happen only after
            ' it returns normally.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_DELETE", { _
                   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                   New SqlClient.SqlParameter("@ProductKey", intKey)})
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "[설정] 프로그램 삭제", 0)

            FUNC_MSGBOX.ShowMsg("선택한 프로그램이 삭제되었습니다.", MsgBoxStyle.Information)
            update_product()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnProductOrderUp_Click(sender As Object, e As EventArgs) Handles btnProductOrderUp.Click
        If intKey = 0 Or lvProduct.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intOrder As Integer = 0

            ' Swaps with the product above. For example, the item at index 1 exchanges order with
            ' the ProductKey at index 0.
            If lvProduct.SelectedItems(0).Index > 0 Then
                intOrder = RiverControl.RcCode.fnCtype(lvProduct.Items(lvProduct.SelectedItems(0).Index - 1).Tag).fnCodeRow("ProductKey")

                DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                update_product()
            End If


        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnProductOrderDown_Click(sender As Object, e As EventArgs) Handles btnProductOrderDown.Click
        If intKey = 0 Or lvProduct.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("순서를 변경할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intOrder As Integer = 0

            ' Swaps with the product below only when one exists, so a single-item list never calls
            ' the procedure.
            If lvProduct.SelectedItems(0).Index < lvProduct.Items.Count - 1 Then
                intOrder = RiverControl.RcCode.fnCtype(lvProduct.Items(lvProduct.SelectedItems(0).Index + 1).Tag).fnCodeRow("ProductKey")

                DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_UPDATE_SWAP", {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@Key1", intKey),
                    New SqlClient.SqlParameter("@Key2", intOrder)
                })
                update_product()
            End If


        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Tracks the selected coach division in its own field, so it does not disturb intKey.
    ''' </summary>
    Private Sub lvCoachDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCoachDiv.SelectedIndexChanged
        If lvCoachDiv.SelectedItems.Count = 0 Then
            intCoachDivKey = 0
        Else
            Try
                ' Unlike product groups, the key is looked up by the name CoachDivKey rather than
                ' by position.
                intCoachDivKey = RiverControl.RcCode.fnCtype(lvCoachDiv.SelectedItems(0).Tag).fnCode("CoachDivKey")
                ' update_coach_temp runs only on a new selection; deselecting just resets
                ' intCoachDivKey to 0.
                update_coach_temp()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

End Class
