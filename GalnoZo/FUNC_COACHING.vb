' Opens the coaching entry dialog for a member and deletes one or all of a member's coaching
' records through stored procedures scoped to the logged-in user. Each function reports exceptions
' through fnErrorReport and returns False instead of throwing.
Imports System.Data.SqlClient
Module FUNC_COACHING
    Public Function fnMemberCoachingAdd(intMemberKey As Integer, intCoachingKey As Integer) As Boolean
        Dim rtnVal As Boolean = False

        ' A key of 0 means no member is selected; the user is warned and no dialog opens.
        If intMemberKey = 0 Then
            ShowMsg("등록할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim frm As New frmMemberCoachingAdd(intMemberKey, intCoachingKey)
            ' True only when the dialog closes with OK; cancelling or an exception yields False.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                rtnVal = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_COACHING:fnMemberCoachingAdd", ex)
        End Try

        Return rtnVal
    End Function

    Public Function fnMemberCoachingRemove(intMemberKey As Integer, intCoachingKey As Integer) As Boolean
        Dim rtnVal As Boolean = False
        'SqlParameter
        Dim params(2) As SqlParameter

        Try
            'Member Key
            params(0) = New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            params(1) = New SqlParameter("@MemberKey", intMemberKey)
            params(2) = New SqlParameter("@CoachingKey ", intCoachingKey)

            'CS_MEMBER_COACHING_DELETE stored procedure Execute
            fnGetExecProcScalar(0, "CS_MEMBER_COACHING_DELETE", params)

            ' Set once the procedure returns without an exception; its scalar result is not
            ' checked, so True does not confirm a row was deleted.
            rtnVal = True
        Catch ex As Exception
            fnErrorReport("FUNC_COACHING:fnMemberCoachingRemove", ex)
        End Try

        Return rtnVal
    End Function

    Public Function fnMemberCoachingRemoveAll(intMemberKey As Integer) As Boolean
        Dim rtnVal As Boolean = False
        'SqlParameter
        Dim params(1) As SqlParameter

        Try
            'Member Key
            params(0) = New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            params(1) = New SqlParameter("@MemberKey", intMemberKey)

            'CS_MEMBER_COACHING_DELETE_ALL stored procedure Execute
            fnGetExecProcScalar(0, "CS_MEMBER_COACHING_DELETE_ALL", params)

            ' Removes all of the member's coaching records in one call; True means the same as in
            ' fnMemberCoachingRemove.
            rtnVal = True
        Catch ex As Exception
            fnErrorReport("FUNC_COACHING:fnMemberCoachingRemoveAll", ex)
        End Try

        Return rtnVal
    End Function
End Module
