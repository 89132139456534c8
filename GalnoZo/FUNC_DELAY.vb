''' <summary>
''' Handles a member's rest period: one function opens the add/edit dialog, and the other deletes a
''' rest record through a stored procedure. Both return a Boolean and send exceptions to the shared
''' error reporter instead of throwing.
''' </summary>
Module FUNC_DELAY


#Region "회원 휴식관리"
    ''' <summary>
    ''' 회원 휴식 등록/수정하기
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <param name="intDelayKey"></param>
    ''' <returns></returns>
    Public Function fnMemberDelayAdd(intMemberKey As Integer, intDelayKey As Integer) As Boolean
        Dim rtnCode As Boolean = False

        ' A zero member key gets a warning and returns False without opening the dialog.
        If intMemberKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("휴식 대상 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim fm As New frmMemberProgramDelayAdd(intMemberKey, intDelayKey)
            ' The result is True only when the dialog closes with OK; Cancel or closing the window
            ' leaves it False.
            If fm.ShowDialog = DialogResult.OK Then
                rtnCode = True
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_DELAY:fnMemberDelayAdd", ex)
        End Try

        Return rtnCode
    End Function

    ''' <summary>
    ''' 회원 휴식신청 삭제하기
    ''' </summary>
    ''' <param name="intDelayKey"></param>
    ''' <returns></returns>

    Public Function fnMemberDelayRemove(intDelayKey As Integer) As Boolean
        Dim rtnCode As Boolean = False
        Try
            ' The scalar result is discarded, so True means only that the call did not throw.
            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_DELAY_DELETE",
                                            New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New System.Data.SqlClient.SqlParameter("@DelayKey", intDelayKey))
            rtnCode = True

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("FUNC_DELAY:fnMemberDelayAdd", ex)
        End Try

        Return rtnCode
    End Function
#End Region

End Module
