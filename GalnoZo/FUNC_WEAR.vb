''' <summary>
''' Handles a member's workout wear the same way the locker functions handle lockers. A modal dialog
''' adds or edits a wear record, and refund and delete call their own stored procedures with the
''' logged-in user's key and the member-wear key. Each function returns a Boolean and sends
''' exceptions to the shared error reporter, so a failure shows up as False rather than as an
''' exception.
''' </summary>
Module FUNC_WEAR


#Region "회원 운동복관리"

    ''' <summary>
    ''' 회원 운동복 정보 추가/수정하기
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <param name="intMemberWearKey"></param>
    ''' <returns></returns>
    Public Function fnMemberWearAdd(intMemberKey As Integer, intMemberWearKey As Integer) As Boolean
        Dim rtnCode As Boolean = False

        ' With no member chosen (key 0), the user is warned and False is returned before any form
        ' is created.
        If intMemberKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("운동복을 등록할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim fm As New frmMemberWearModify(intMemberKey, intMemberWearKey)
            ' Any result other than OK, such as Cancel, leaves the return value False.
            If fm.ShowDialog = DialogResult.OK Then
                rtnCode = True
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_WEAR:fnMemberWearAdd", ex)
        End Try

        Return rtnCode
    End Function

    ''' <summary>
    ''' 회원 운동복 이용에 대한 환불처리
    ''' </summary>
    ''' <param name="intMemberWearKey"></param>
    ''' <returns></returns>

    Public Function fnMemberWearRefund(intMemberWearKey As Integer) As Boolean

        Dim rtnCode As Boolean = False

        Try
            ' The returned scalar is not read; rtnCode becomes True as soon as the procedure call
            ' returns without an exception.
            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_WEAR_REFUND",
                                            New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New System.Data.SqlClient.SqlParameter("@MemberWearKey", intMemberWearKey))
            rtnCode = True

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_WEAR:fnMemberWearRefund", ex)
        End Try

        Return rtnCode
    End Function

    ''' <summary>
    ''' 회원 운동복 관련 데이터 삭제
    ''' </summary>
    ''' <param name="intMemberWearKey"></param>
    ''' <returns></returns>
    Public Function fnMemberWearRemove(intMemberWearKey As Integer) As Boolean
        Dim rtnCode As Boolean = False
        Try

            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_WEAR_DELETE",
          New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
          New System.Data.SqlClient.SqlParameter("@MemberWearKey", intMemberWearKey))
            rtnCode = True
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_WEAR:fnMemberLockerRemove", ex)
        End Try
        Return rtnCode
    End Function

#End Region

End Module
