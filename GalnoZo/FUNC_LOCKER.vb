''' <summary>
''' Handles a member's locker use. Adding or editing goes through a modal dialog, while refund and
''' delete each call one stored procedure with the member-locker key and the logged-in user's key.
''' Every function returns a Boolean and sends exceptions to the shared error reporter instead of
''' rethrowing them.
''' </summary>
Module FUNC_LOCKER

#Region "회원 사물함관리"

    ''' <summary>
    ''' 회원 사물함 사용 정보 등록/수정하기
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <param name="intMemberLockerKey"></param>
    Public Function fnMemberLockerAdd(intMemberKey As Integer, intMemberLockerKey As Integer) As Boolean
        Dim rtnCode As Boolean = False

        ' A zero member key stops here with a warning, before the dialog is built.
        If intMemberKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("사물함을 등록할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim fm As New frmMemberLockerModify(intMemberKey, intMemberLockerKey)
            ' Only an OK result counts as a change, so a cancelled dialog returns False.
            If fm.ShowDialog = DialogResult.OK Then
                rtnCode = True
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_LOCKER:fnMemberLockerAdd", ex)
        End Try
        Return rtnCode
    End Function

    ''' <summary>
    ''' 회원 사물함 이용에 대한 환불처리
    ''' </summary>
    ''' <param name="intMemberLockerKey"></param>
    ''' <returns></returns>
    Public Function fnMemberLockerRefund(intMemberLockerKey As Integer) As Boolean

        Dim rtnCode As Boolean = False
        Try

            ' The refund rules live in the procedure. Here, any call that does not throw counts as
            ' success, and the returned scalar is ignored.
            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_LOCKER_REFUND",
              New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
              New System.Data.SqlClient.SqlParameter("@MemberLockerKey", intMemberLockerKey))
            rtnCode = True
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_LOCKER:fnMemberLockerRefund", ex)
        End Try
        Return rtnCode
    End Function

    ''' <summary>
    ''' 회원 사물함 사용 관련 데이터 삭제
    ''' </summary>
    ''' <param name="intMemberLockerKey"></param>
    ''' <returns></returns>
    Public Function fnMemberLockerRemove(intMemberLockerKey As Integer) As Boolean
        Dim rtnCode As Boolean = False
        Try

            ' This follows the same rule as the refund: the result is True unless the procedure
            ' call throws.
            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_LOCKER_DELETE",
              New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
              New System.Data.SqlClient.SqlParameter("@MemberLockerKey", intMemberLockerKey))
            rtnCode = True
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_LOCKER:fnMemberLockerRemove", ex)
        End Try
        Return rtnCode
    End Function
#End Region


End Module
