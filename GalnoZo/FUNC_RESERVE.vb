Imports System.Data.SqlClient

''' <summary>
''' Entry points for adding, editing and deleting member reservations, following the same pattern as
''' the attendance functions.
''' </summary>
Module FUNC_RESERVE
    ''' <summary>
    ''' Returns True only when the form closes with OK. The reservation key 0 is passed to the form
    ''' for a new entry, and a member key of 0 is stopped with a message.
    ''' </summary>
    Public Function fnMemberReserveAdd(intMemberKey As Integer) As Boolean
        Dim IsUpdated As Boolean = False

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("예약 등록할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If


        Try
            Dim frmMember As New frmMemberReserveAdd(intMemberKey, 0)
            If frmMember.ShowDialog = Windows.Forms.DialogResult.OK Then
                IsUpdated = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_ATTEND:fnMemberReserveAdd", ex)
        End Try

        Return IsUpdated
    End Function

    ''' <summary>
    ''' Both keys must be non-zero; the member check comes first.
    ''' </summary>
    Public Function fnMemberReserveModify(intMemberKey As Integer, intMemberReserveKey As Integer) As Boolean
        Dim IsUpdated As Boolean = False

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf intMemberReserveKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 예약 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim frmMember As New frmMemberReserveAdd(intMemberKey, intMemberReserveKey)
            If frmMember.ShowDialog = Windows.Forms.DialogResult.OK Then
                IsUpdated = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER:fnMemberReserveModify", ex)
        End Try

        Return IsUpdated
    End Function

    ''' <summary>
    ''' Deletes on the main server for the logged-in user.
    ''' </summary>
    Public Function fnMemberReserveRemove(intMemberReserveKey As Integer) As Boolean
        Dim IsDeleted As Boolean = False

        Try
            fnGetExecProcScalar(DBCONN.SV_MAIN, "CS_MEMBER_RESERVE_DELETE",
                                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@ReserveKey", intMemberReserveKey))

            ' The scalar result is not inspected here, so True follows any call that returns
            ' without throwing.
            IsDeleted = True
        Catch ex As Exception
            fnErrorReport("FUNC_ATTEND:fnMemberReserveRemove", ex)
        End Try

        Return IsDeleted
    End Function

End Module
