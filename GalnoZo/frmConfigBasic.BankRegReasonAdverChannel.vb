' Lets the user delete discount programs and manage three ordered lists of banks, exercise
' purposes and inflow channels, each backed by per-user stored procedures. All four sections share
' the form field intKey, which holds the key of whichever list item was last selected; zero means
' no selection, and every button handler refuses to act on zero. Adding and editing go through a
' modal dialog, and the list is reloaded only when that dialog returns OK. Deleting asks for
' confirmation, runs a delete procedure, writes a work-log entry, shows a message and reloads the
' list. Moving up or down swaps the selected row with its neighbour through a swap procedure and
' then reloads the list.
Imports RiverControl

Partial Public Class frmConfigBasic
    Inherits frm00ShowDialog

#Region "[할인 프로그램]"

    ''' <summary>
    ''' Deletes the discount program whose key is currently in intKey, with the same guard, confirm,
    ''' delete, log and reload sequence the other remove handlers use.
    ''' </summary>
    Private Sub btnDiscountRemove_Click(sender As Object, e As EventArgs) Handles btnDiscountRemove.Click
        ' intKey is zero whenever nothing is selected, so this check stands in for a selection
        ' check.
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 할인 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strMsg As String = "선택한 할인 프로그램을 삭제하시겠습니까?" & ControlChars.CrLf &
                               "(마지막 확인 질문입니다.)"
        ' Only an explicit No cancels; any other result goes on to the delete.
        If FUNC_MSGBOX.ShowMsg(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The scalar result is ignored here, so the delete is treated as successful unless the
            ' call throws. A throw skips the log entry, the success message and the reload, and
            ' goes straight to the error report.
            Call DBCONN.fnGetExecProcScalar(0, "CS_USER_DISCOUNT_DELETE",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@DiscountKey", intKey))

            '작업일지 남기기
            Call FUNC_WORKLOG.fnAddWorking(WORK_DELETE, "[설정] 할인 프로그램 삭제", 0)

            Call FUNC_MSGBOX.ShowMsg("선택한 할인 프로그램이 삭제되었습니다.", MsgBoxStyle.Information)

            ' Reloading after the message lets the list reflect the deleted row.
            Call update_discount()
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on success and on failure, so the wait cursor set above never stays on the
            ' form.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "[금융 기관]"

    ''' <summary>
    ''' Keeps intKey in step with the bank list. Because the same field serves every list on the
    ''' form, selecting here replaces any key taken from another list.
    ''' </summary>
    Private Sub lvBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBank.SelectedIndexChanged
        ' An empty selection resets intKey to zero, which makes the modify, remove and order
        ' buttons show their "select first" message.
        If lvBank.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            ' The row key is read from the item's Tag through RcCode. If that conversion or the
            ' column lookup throws, the error is reported and intKey keeps its previous value.
            intKey = RcCode.fnCtype(lvBank.SelectedItems(0).Tag).fnCodeRow.Item("BankKey")
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless dialog adds a new bank; cancelling it leaves the list untouched.
    ''' </summary>
    Private Sub btnBankAdd_Click(sender As Object, e As EventArgs) Handles btnBankAdd.Click
        Try
            With New frmConfigBankAdd
                If .ShowDialog = DialogResult.OK Then
                    Call update_bank()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnBankModify_Click(sender As Object, e As EventArgs) Handles btnBankModify.Click
        Call sbBankModify()
    End Sub

    Private Sub lvBank_DoubleClick(sender As Object, e As EventArgs) Handles lvBank.DoubleClick
        Call sbBankModify()
    End Sub

    ''' <summary>
    ''' Shared by the Modify button and a double-click on the list, so both paths use the same guard
    ''' and refresh.
    ''' </summary>
    Private Sub sbBankModify()
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("수정할 금융 기관을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' Passing intKey to the dialog's constructor opens it for the selected bank instead of
            ' for a new one.
            With New frmConfigBankAdd(intKey)
                If .ShowDialog = DialogResult.OK Then
                    Call update_bank()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected bank. As with discounts, the procedure's return value is not checked.
    ''' </summary>
    Private Sub btnBankRemove_Click(sender As Object, e As EventArgs) Handles btnBankRemove.Click
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 금융 기관을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strMsg As String = "선택한 금융 기관을 삭제하시겠습니까?" & ControlChars.CrLf &
                               "(마지막 확인 질문입니다.)"
        If FUNC_MSGBOX.ShowMsg(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            Call DBCONN.fnGetExecProcScalar(0, "CS_USER_BANK_DELETE",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@BankKey", intKey))

            '작업일지 남기기
            Call FUNC_WORKLOG.fnAddWorking(WORK_DELETE, "[설정] 금융 기관 삭제", 0)

            Call FUNC_MSGBOX.ShowMsg("선택한 금융 기관이 삭제되었습니다.", MsgBoxStyle.Information)

            ' Runs only after the delete call returned without an exception.
            Call update_bank()
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected bank one place up by swapping it with the row above.
    ''' </summary>
    Private Sub btnBankOrderUp_Click(sender As Object, e As EventArgs) Handles btnBankOrderUp.Click
        ' Both conditions are checked because intKey may still hold a key taken from a different
        ' list, while the list's own selection is needed for the index below. Or evaluates both
        ' sides, which is harmless since neither side can throw.
        If intKey = 0 Or lvBank.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 계정을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            ' The top row has nowhere to go, so the handler does nothing and shows no message. For
            ' example, with the third row selected (index 2), the partner is the row at index 1.
            If lvBank.SelectedItems(0).Index > 0 Then
                intKey2 = RcCode.fnCtype(lvBank.Items(lvBank.SelectedItems(0).Index - 1).Tag).fnCodeRow.Item("BankKey")

                ' Key1 is the selected bank and Key2 is its neighbour; the procedure receives both
                ' keys and the current user key to exchange their positions.
                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_BANK_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                ' The list is reloaded so the new order appears on screen.
                Call update_bank()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the up handler, swapping with the row below.
    ''' </summary>
    Private Sub btnBankOrderDown_Click(sender As Object, e As EventArgs) Handles btnBankOrderDown.Click
        If intKey = 0 Or lvBank.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 계정을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            ' With 4 rows, Count - 1 is 3, so the last row (index 3) is left alone and, for
            ' example, index 1 swaps with index 2.
            If lvBank.SelectedItems(0).Index < lvBank.Items.Count - 1 Then
                intKey2 = RcCode.fnCtype(lvBank.Items(lvBank.SelectedItems(0).Index + 1).Tag).fnCodeRow.Item("BankKey")

                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_BANK_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                Call update_bank()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "[운동 목적]"

    ''' <summary>
    ''' Same selection logic as the bank list, reading the RegReasonKey column into the shared
    ''' intKey.
    ''' </summary>
    Private Sub lvRegReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvRegReason.SelectedIndexChanged
        If lvRegReason.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            intKey = RcCode.fnCtype(lvRegReason.SelectedItems(0).Tag).fnCodeRow.Item("RegReasonKey")
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add dialog for a new exercise purpose and reloads the list only on OK.
    ''' </summary>
    Private Sub btnRegReasonAdd_Click(sender As Object, e As EventArgs) Handles btnRegReasonAdd.Click
        Try
            With New frmConfigRegReasonAdd
                If .ShowDialog = DialogResult.OK Then
                    Call update_regreason()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnRegReasonModify_Click(sender As Object, e As EventArgs) Handles btnRegReasonModify.Click
        Call sbRegReasonModify()
    End Sub

    Private Sub lvRegReason_DoubleClick(sender As Object, e As EventArgs) Handles lvRegReason.DoubleClick
        Call sbRegReasonModify()
    End Sub

    ''' <summary>
    ''' Shared edit path for the button and double-click; the key-taking constructor selects edit
    ''' mode.
    ''' </summary>
    Private Sub sbRegReasonModify()
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("수정할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            With New frmConfigRegReasonAdd(intKey)
                If .ShowDialog = DialogResult.OK Then
                    Call update_regreason()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected exercise purpose, but unlike banks and discounts the procedure's result
    ''' decides whether the delete counts.
    ''' </summary>
    Private Sub btnRegReasonRemove_Click(sender As Object, e As EventArgs) Handles btnRegReasonRemove.Click
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strMsg As String = "선택한 구분을 삭제하시겠습니까?" & ControlChars.CrLf &
                               "(마지막 확인 질문입니다.)"
        If FUNC_MSGBOX.ShowMsg(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            ' CInt turns the procedure's scalar into an integer; a value that cannot be converted
            ' throws and goes to the error report.
            Dim intResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_REGREASON_DELETE",
                                                                  New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@RegReasonKey", intKey)))

            ' Only a result of 1 counts as deleted; only then is the work log written and the list
            ' reloaded.
            If intResult = 1 Then
                '작업일지 남기기
                Call FUNC_WORKLOG.fnAddWorking(WORK_DELETE, "[설정] 운동 목적 삭제", 0)

                Call FUNC_MSGBOX.ShowMsg("선택한 운동 목적이 삭제되었습니다.", MsgBoxStyle.Information)

                Call update_regreason()
            Else
                ' Any other result, such as 0, keeps the row and tells the user it cannot be
                ' deleted because it is in use.
                Call FUNC_MSGBOX.ShowMsg("등록된 구분은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected purpose with the row above, with the same guards and top-row no-op as the
    ''' bank version.
    ''' </summary>
    Private Sub btnRegReasonUp_Click(sender As Object, e As EventArgs) Handles btnRegReasonUp.Click
        If intKey = 0 Or lvRegReason.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            If lvRegReason.SelectedItems(0).Index > 0 Then
                intKey2 = RcCode.fnCtype(lvRegReason.Items(lvRegReason.SelectedItems(0).Index - 1).Tag).fnCodeRow.Item("RegReasonKey")

                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_REGREASON_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                Call update_regreason()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected purpose with the row below; the last row is left unchanged without a
    ''' message.
    ''' </summary>
    Private Sub btnRegReasonDown_Click(sender As Object, e As EventArgs) Handles btnRegReasonDown.Click
        If intKey = 0 Or lvRegReason.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            If lvRegReason.SelectedItems(0).Index < lvRegReason.Items.Count - 1 Then
                intKey2 = RcCode.fnCtype(lvRegReason.Items(lvRegReason.SelectedItems(0).Index + 1).Tag).fnCodeRow.Item("RegReasonKey")

                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_REGREASON_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                Call update_regreason()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "[유입 경로]"

    ''' <summary>
    ''' Reads the AdverChannelKey column into the shared intKey, or resets it to zero when the
    ''' selection is cleared.
    ''' </summary>
    Private Sub lvAdverChannel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAdverChannel.SelectedIndexChanged
        If lvAdverChannel.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            intKey = RcCode.fnCtype(lvAdverChannel.SelectedItems(0).Tag).fnCodeRow.Item("AdverChannelKey")
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add dialog for a new inflow channel and reloads the list only on OK.
    ''' </summary>
    Private Sub btnAdverChannelAdd_Click(sender As Object, e As EventArgs) Handles btnAdverChannelAdd.Click
        Try
            With New frmConfigAdverChannelAdd
                If .ShowDialog = DialogResult.OK Then
                    Call update_adverchannel()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnAdverChannelModify_Click(sender As Object, e As EventArgs) Handles btnAdverChannelModify.Click
        Call sbAdverChannelModify()
    End Sub

    Private Sub lvAdverChannel_DoubleClick(sender As Object, e As EventArgs) Handles lvAdverChannel.DoubleClick
        Call sbAdverChannelModify()
    End Sub

    ''' <summary>
    ''' Shared edit path for the button and double-click; passing intKey opens the dialog for the
    ''' selected channel.
    ''' </summary>
    Private Sub sbAdverChannelModify()
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("수정할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            With New frmConfigAdverChannelAdd(intKey)
                If .ShowDialog = DialogResult.OK Then
                    Call update_adverchannel()
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected inflow channel, checking the procedure's result in the same way as the
    ''' exercise purpose delete.
    ''' </summary>
    Private Sub btnAdverChannelRemove_Click(sender As Object, e As EventArgs) Handles btnAdverChannelRemove.Click
        If intKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strMsg As String = "선택한 구분을 삭제하시겠습니까?" & ControlChars.CrLf &
                               "(마지막 확인 질문입니다.)"
        If FUNC_MSGBOX.ShowMsg(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim intResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_ADVERCHANNEL_DELETE",
                                                                  New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@AdverChannelKey", intKey)))

            ' A result of 1 means the row was removed. Anything else means the procedure refused,
            ' and nothing is logged or reloaded.
            If intResult = 1 Then
                '작업일지 남기기
                Call FUNC_WORKLOG.fnAddWorking(WORK_DELETE, "[설정] 유입 경로 삭제", 0)

                Call FUNC_MSGBOX.ShowMsg("선택한 유입 경로가 삭제되었습니다.", MsgBoxStyle.Information)

                Call update_adverchannel()
            Else
                Call FUNC_MSGBOX.ShowMsg("등록된 유입 경로 구분은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected channel with the row above; index 0 is a no-op.
    ''' </summary>
    Private Sub btnAdverChannelUp_Click(sender As Object, e As EventArgs) Handles btnAdverChannelUp.Click
        If intKey = 0 Or lvAdverChannel.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            If lvAdverChannel.SelectedItems(0).Index > 0 Then
                intKey2 = RcCode.fnCtype(lvAdverChannel.Items(lvAdverChannel.SelectedItems(0).Index - 1).Tag).fnCodeRow.Item("AdverChannelKey")

                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_ADVERCHANNEL_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                Call update_adverchannel()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected channel with the row below.
    ''' </summary>
    Private Sub btnAdverChannelDown_Click(sender As Object, e As EventArgs) Handles btnAdverChannelDown.Click
        If intKey = 0 Or lvAdverChannel.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("순서를 변경할 구분을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0
            ' The bound is Count - 1, so the last row is never paired with a row that does not
            ' exist.
            If lvAdverChannel.SelectedItems(0).Index < lvAdverChannel.Items.Count - 1 Then
                intKey2 = RcCode.fnCtype(lvAdverChannel.Items(lvAdverChannel.SelectedItems(0).Index + 1).Tag).fnCodeRow.Item("AdverChannelKey")

                Call DBCONN.fnGetExecProcScalar(0, "CS_USER_ADVERCHANNEL_UPDATE_SWAP",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@Key1", intKey),
                                                New SqlClient.SqlParameter("@Key2", intKey2))

                Call update_adverchannel()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
