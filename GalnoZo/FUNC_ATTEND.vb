Imports System.Data.SqlClient

''' <summary>
''' Entry points for adding, editing and deleting member attendance records; add and edit open a
''' modal form, and delete calls a stored procedure directly.
''' </summary>
Module FUNC_ATTEND
    ''' <summary>
    ''' Returns True only when the form closes with OK. A member key of 0 is rejected with a message
    ''' before any form opens, and intSeedProgramKey is handed to the form before it is shown.
    ''' </summary>
    Public Function fnMemberAttendAdd(intMemberKey As Integer, intMemberAttendKey As Integer,
                                      Optional intSeedProgramKey As Integer = 0) As Boolean
        Dim IsUpdated As Boolean = False

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 등록할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If


        Try
            Dim frmMember As New frmMemberAttendAdd(intMemberKey, intMemberAttendKey)
            frmMember.intSeedProgramKey = intSeedProgramKey
            If frmMember.ShowDialog = Windows.Forms.DialogResult.OK Then
                IsUpdated = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_ATTEND:fnMemberAttendAdd", ex)
        End Try

        Return IsUpdated
    End Function

    ''' <summary>
    ''' Both keys must be non-zero; the member key is checked first, so only one message appears.
    ''' </summary>
    Public Function fnMemberAttendModify(MemberKey As Integer, MemberAttendKey As Integer) As Boolean
        Dim IsUpdated As Boolean = False

        If MemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf MemberAttendKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim frmMember As New frmMemberAttendAdd(MemberKey, MemberAttendKey)
            If frmMember.ShowDialog = Windows.Forms.DialogResult.OK Then
                IsUpdated = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER:fnMemberAttendModify", ex)
        End Try

        Return IsUpdated
    End Function

    ''' <summary>
    ''' Deletes on the main server on behalf of the logged-in user.
    ''' </summary>
    Public Function fnMemberAttendRemove(intMemberAttendKey As Integer) As Boolean
        Dim IsDeleted As Boolean = False

        Try
            Dim objResult As Object = fnGetExecProcScalar(DBCONN.SV_MAIN, "CS_MEMBER_ATTEND_DELETE",
                                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@AttendKey", intMemberAttendKey))

            ' Success means the procedure returned a row; a DBNull first cell still counts, while
            ' no rows or a reported error give Nothing and False.
            IsDeleted = (objResult IsNot Nothing)
        Catch ex As Exception
            fnErrorReport("FUNC_ATTEND:fnMemberAttendRemove", ex)
        End Try

        Return IsDeleted
    End Function

End Module
