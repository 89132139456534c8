Imports System.Data.SqlClient

''' <summary>
''' A dialog for registering a new login user (a coach) or editing an existing one, including the
''' user's permission checkboxes. The login key passed to the constructor selects the mode: 0 means
''' a new user, and a positive key means that user's stored details are loaded when the form opens.
''' Clicking OK validates the ID, name and password and hashes the password. It then sends
''' everything to one stored procedure for both cases and reads a count back to tell success from a
''' duplicate ID. Two checkbox handlers and a name handler keep dependent controls enabled or
''' disabled as the user edits.
''' </summary>
Public Class frmConfigLoginUserAdd

    ''' <summary>
    ''' Mode flag shared by every handler: 0 means insert, and any positive value is the key of the
    ''' login user being edited.
    ''' </summary>
    Dim intLoginKey As Integer = 0
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' 관리자 수정(업데이트)
    ''' </summary>
    Public Sub New(ByVal inLoginKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' Only this constructor sets a positive key, so only forms built with it enter edit mode
        ' at Load.
        intLoginKey = inLoginKey
    End Sub

    Private Sub frmConfigLoginUserAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '업데이트 모드인경우 정보 표시
        If intLoginKey > 0 Then
            ' In insert mode the controls keep their designer defaults.
            Call update_info()
        End If
    End Sub

    ''' <summary>
    ''' 로그인 아이디 수정을 위한 정보 표기
    ''' </summary>
    Private Sub update_info()
        Dim row As DataRow

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The lookup is scoped by both the signed-in account key and the edited login key.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOGINUSER_SELECT", _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), New SqlParameter("@LoginKey", intLoginKey))

            If dt.Rows.Count > 0 Then
                ' Every returned row overwrites the same controls, so if several rows come back
                ' the last one's values remain.
                For Each row In dt.Rows
                    txtLoginId.Text = row.Item("LoginId")
                    ' The ID cannot be changed while editing, but it is still length-checked and
                    ' sent on OK.
                    txtLoginId.Enabled = False
                    txtLoginName.Text = row.Item("LoginName")
                    ' Setting the name above raises TextChanged, which enables this checkbox in
                    ' edit mode, so it must be disabled after the name is filled. Otherwise the
                    ' form would open with it already enabled.
                    rcNameModifyTF.Enabled = False
                    ' Changing this or the mobile checkbox fires its CheckedChanged handler, which
                    ' recomputes whether the member-list checkbox is enabled.
                    chkUseTF.Checked = row.Item("UseTF")
                    chkMobileTF.Checked = row.Item("MobileTF")
                    chkMemberListTF.Checked = row.Item("MemberListTF")
                    chkMemberProgramTF.Checked = row.Item("MemberProgramTF")
                    chkMemberPaymentTF.Checked = row.Item("MemberPaymentTF")
                    chkMenuAttendTF.Checked = row.Item("MenuAttendTF")
                    chkMenuPaymentTF.Checked = row.Item("MenuPaymentTF")
                    chkMenuStatusTF.Checked = row.Item("MenuStatusTF")
                    chkPermitMemberAddTF.Checked = row.Item("PermitMemberAddTF")
                    chkPermitMemberRemoveTF.Checked = row.Item("PermitMemberRemoveTF")
                    chkSmsTF.Checked = row.Item("SmsTF")
                    chkExcelTF.Checked = row.Item("ExcelTF")
                    chkPrintTF.Checked = row.Item("PrintTF")
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 사용권한 
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim intResCnt As Integer
        Dim strPwdMD5 As String = ""

        ' The ID must be 6 to 14 characters, so a 5-character or 15-character ID is rejected here
        ' before any database call.
        If txtLoginId.Text.Length < 6 Or txtLoginId.Text.Length > 14 Then
            Call FUNC_MSGBOX.ShowMsg("아이디는 6~14자로 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtLoginId.Focus()
            Exit Sub
        End If

        If intLoginKey = 0 Then '신규 관리자 입력
            If fnPwdInputCheck() = False Then Exit Sub
            ' A new user always needs a valid password. It is wrapped in a fixed prefix and suffix
            ' before MD5 hashing.
            strPwdMD5 = RiverControl.RcUserLib.fnGetMD5("ho" & txtLoginPwd.Text & "use")
        Else '관리자 변경
            ' When editing, leaving both password boxes blank skips validation and hashing, so the
            ' hash variable stays as initialised.
            If txtLoginPwd.Text.Length > 0 Or txtLoginPwd2.Text.Length > 0 Then
                If fnPwdInputCheck() = False Then Exit Sub
                strPwdMD5 = RiverControl.RcUserLib.fnGetMD5("ho" & txtLoginPwd.Text & "use")
            End If
        End If

        If txtLoginName.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("사용자 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtLoginName.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Insert and update use the same procedure. The login key, 0 or the edited key, is
            ' passed along so the procedure can tell the two cases apart.
            intResCnt = DBCONN.fnGetExecProcScalar(0, "CS_USER_LOGINUSER_INSERT", New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                                   New SqlParameter("@LoginKey", intLoginKey), _
                                                   New SqlParameter("@LoginId", txtLoginId.Text), _
                                                   New SqlParameter("@LoginPwd", strPwdMD5), _
                                                   New SqlParameter("@LoginName", txtLoginName.Text), _
                                                   New SqlParameter("@UseTF", chkUseTF.Checked), _
                                                   New SqlParameter("@MobileTF", chkMobileTF.Checked), _
                                                   New SqlParameter("@MemberListTF", chkMemberListTF.Checked), _
                                                   New SqlParameter("@MemberProgramTF", chkMemberProgramTF.Checked), _
                                                   New SqlParameter("@MemberPaymentTF", chkMemberPaymentTF.Checked), _
                                                   New SqlParameter("@MenuAttendTF", chkMenuAttendTF.Checked), _
                                                   New SqlParameter("@MenuPaymentTF", chkMenuPaymentTF.Checked), _
                                                   New SqlParameter("@MenuStatusTF", chkMenuStatusTF.Checked), _
                                                   New SqlParameter("@PermitMemberAddTF", chkPermitMemberAddTF.Checked), _
                                                   New SqlParameter("@PermitMemberRemoveTF", chkPermitMemberRemoveTF.Checked), _
                                                   New SqlParameter("@SmsTF", chkSmsTF.Checked), _
                                                   New SqlParameter("@ExcelTF", chkExcelTF.Checked), _
                                                   New SqlParameter("@PrintTF", chkPrintTF.Checked), _
                                                   New SqlParameter("@NameModifyTF", rcNameModifyTF.Enabled And rcNameModifyTF.Checked))


            ' Any result of 0 or below is reported as an ID already in use, and the dialog stays
            ' open for another try.
            If intResCnt > 0 Then

                If intLoginKey = 0 Then '신규 관리자
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 코치 등록", 0)
                    Call FUNC_MSGBOX.ShowMsg("새로운 코치가 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 코치 수정", 0)
                    Call FUNC_MSGBOX.ShowMsg("코치 정보가 변경되었습니다.", MsgBoxStyle.Information)
                End If
                ' Returning OK lets a caller that opened this form with ShowDialog know that a
                ' save succeeded.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Call FUNC_MSGBOX.ShowMsg("사용중인 아이디입니다. 다른 아이디를 입력하여주세요.", MsgBoxStyle.Exclamation)
                txtLoginId.Focus()
            End If

        Catch ex As Exception
            '에러로그 기록
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows its message and returns
    ''' False: first box empty, second box empty, too short, then mismatch.
    ''' </summary>
    Private Function fnPwdInputCheck() As Boolean
        If txtLoginPwd.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtLoginPwd2.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Only the first box is length-checked, because the match test below forces the second to
        ' be identical anyway.
        If txtLoginPwd.Text.Length < 6 Then
            FUNC_MSGBOX.ShowMsg("비밀번호가 너무 짧습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtLoginPwd.Text <> txtLoginPwd2.Text Then
            FUNC_MSGBOX.ShowMsg("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True

    End Function

    Private Sub txtLoginName_TextChanged(sender As Object, e As EventArgs) Handles txtLoginName.TextChanged
        ' In insert mode the name-modify checkbox stays disabled, so its value is sent as false.
        If intLoginKey > 0 Then '업데이트 모드인경우만
            rcNameModifyTF.Enabled = True
        End If
    End Sub

    Private Sub chkUseTF_CheckedChanged() Handles chkUseTF.CheckedChanged
        ' The member-list permission can be used only when at least one of these two is on, for
        ' example desktop use off and mobile on still enables it.
        chkMemberListTF.Enabled = chkUseTF.Checked Or chkMobileTF.Checked
    End Sub

    Private Sub chkMobileTF_CheckedChanged() Handles chkMobileTF.CheckedChanged
        ' Same expression as the desktop-use handler, so either toggle gives the same result.
        chkMemberListTF.Enabled = chkUseTF.Checked Or chkMobileTF.Checked
    End Sub
End Class
