Imports System.Data.SqlClient
Module FUNC_BODY
    ''' <summary>
    ''' Opens the body-measurement dialog. Returns True only when it closes with OK. A member key of
    ''' 0 warns and returns False without opening it.
    ''' </summary>
    Public Function fnMemberBodyAdd(intMemberKey As Integer, intMemberBodyKey As Integer) As Boolean
        Dim rtnVal As Boolean = False

        If intMemberKey = 0 Then
            ShowMsg("체력 측정할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim frm As New frmMemberBodyAdd(intMemberKey, intMemberBodyKey)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                rtnVal = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_BODY:fnMemberBodyAdd", ex)
        End Try

        Return rtnVal
    End Function


    ''' <summary>
    ''' True means the procedure ran without an exception. A scalar result of Nothing counts as failure;
    ''' its value is otherwise ignored, so it does not confirm that a row was deleted.
    ''' </summary>
    Public Function fnMemberBodyRemove(intMemberBodyKey As Integer) As Boolean
        Dim rtnVal As Boolean = False
        'SqlParameter
        Dim params(1) As SqlParameter

        Try
            'Member Key
            params(0) = New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            params(1) = New SqlParameter("@BodyKey", intMemberBodyKey)

            'CS_MEMBER_BODY_DELETE stored procedure Execute
            Dim objResult As Object = fnGetExecProcScalar(0, "CS_MEMBER_BODY_DELETE", params)

            rtnVal = (objResult IsNot Nothing)
        Catch ex As Exception
            fnErrorReport("FUNC_BODY:fnMemberBodyRemove", ex)
        End Try

        Return rtnVal
    End Function

End Module
