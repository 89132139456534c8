''' <summary>
''' Wraps the member point dialog and two point procedures, each returning True when the caller
''' should reload or continue. The add call opens frmMemberPointAdd modally, while remove and init
''' run stored procedures scoped by the logged-in user key. Any exception is passed to fnErrorReport
''' and swallowed, so the caller gets False.
''' </summary>
Module FUNC_POINT
    ''' <summary>
    ''' Only the member key is checked. intMemberPointKey is passed to the dialog unchanged.
    ''' </summary>
    Public Function fnMemberPointAdd(intMemberKey As Integer, intMemberPointKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            ' Using disposes the dialog once ShowDialog returns, so nothing may read from it after
            ' this block.
            Using dlgMemberTicketAdd As New frmMemberPointAdd(intMemberKey, intMemberPointKey)
                If dlgMemberTicketAdd.ShowDialog = DialogResult.OK Then
                    rReloadTF = True
                End If
            End Using
        Catch ex As Exception
            Call fnErrorReport("FUNC_RESERVE:fnMemberPointAdd", ex)
        End Try
        Return rReloadTF
    End Function
    Public Function fnMemberPointRemove(intMemberPointKey As Integer, bPointModifyTF As Boolean) As Boolean
        Dim bContinueTF As Boolean = False
        Try
            ' bPointModifyTF is sent unchanged as @PointModifyTF. The scalar result is discarded,
            ' so True means only that the procedure did not throw.
            Call fnGetExecProcScalar(0, "CS_MEMBER_POINT_DELETE",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@PointKey", intMemberPointKey),
                                     New SqlClient.SqlParameter("@PointModifyTF", bPointModifyTF))
            bContinueTF = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_RESERVE:fnMemberPointRemove", ex)
        End Try
        Return bContinueTF
    End Function
    ''' <summary>
    ''' No member key check here; the reset is scoped by the logged-in user key and intMemberKey.
    ''' </summary>
    Public Function fnMemberPointInit(intMemberKey As Integer) As Boolean
        Dim bTF As Boolean = False
        Try
            ' The scalar result is discarded, and True means only that the reset procedure raised
            ' no exception.
            Call fnGetExecProcScalar(0, "CS_MEMBER_POINT_UPDATE_INIT",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@MemberKey", intMemberKey))
            bTF = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_RESERVE:fnMemberPointInit", ex)
        End Try
        Return bTF
    End Function
End Module
