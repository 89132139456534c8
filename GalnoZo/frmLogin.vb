Imports System.Security.Principal
Imports RiverControl

Public Class frmLogin
    ''' <summary>
    ''' Holds the latest stored-procedure result and is reassigned by both the registration flow and
    ''' the login flow, so it carries no state between requests.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Server status captured once in the Load handler. The login, guest, registration and find
    ''' buttons all read it and never refresh it. If the check threw during Load, this keeps
    ''' whatever value it already had.
    ''' </summary>
    Dim result As RiverControl.RcServerStatus.ServerStatus

    ''' <summary>
    ''' Win32 imports used only by the MouseDown handler so the window can be dragged by clicking
    ''' anywhere on it.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function ReleaseCapture Lib "user32" () As Long
    ''' <summary>
    ''' Hit-test code and message ID that make Windows treat a client-area click as a press on the
    ''' title bar.
    ''' </summary>
    Private Const HTCAPTION As Integer = 2
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1


    ''' <summary>
    ''' Runs the server status check, then restores the saved login ID. If a stored auto-login value
    ''' exists, it logs in immediately with that value in place of a freshly hashed password.
    ''' </summary>
    Private Sub frmAcaMateLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The argument is passed as is. Exceptions are swallowed so the form still opens
            ' without a status result.
            result = RiverControl.RcServerStatus.fnServerStatusCheck(80)
        Catch ex As Exception

        End Try

        txtUserId.Text = My.Settings.CONFIG_AUTO_LOGIN_ID
        ' The stored auto-login value is the already-hashed password saved by sbUserLogin, so it
        ' goes straight to sbUserLogin without hashing again.
        If My.Settings.CONFIG_AUTO_LOGIN_TF.Length > 0 Then
            chkAutoLoginTF.Checked = True
            Call sbUserLogin(My.Settings.CONFIG_AUTO_LOGIN_TF)
        Else
            ' With only a remembered ID, focus goes to the password box so the user can type the
            ' password and press Enter.
            If My.Settings.CONFIG_AUTO_LOGIN_ID.Length > 0 Then
                txtUserPwd.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the password focus each time the form is activated, e.g. after a popup dialog
    ''' closes.
    ''' </summary>
    Private Sub frmLogin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If txtUserId.Text.Length > 0 Then
            txtUserPwd.Focus()
        End If
    End Sub

    Private Sub frmLogin_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Releasing mouse capture and then sending WM_NCLBUTTONDOWN with HTCAPTION starts a
            ' normal title-bar drag, which lets this window be moved by its body.
            Call ReleaseCapture()
            Call SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)

            Dim beforeX = Me.Location.X
            Dim beforeY = Me.Location.Y
            Dim afterX = Me.Location.X
            Dim afterY = Me.Location.Y
            If beforeX <> afterX Or beforeY <> afterY Then
                Me.Location = New Point(afterX, afterY)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter in the ID box moves to an empty password box, or submits the login when a password is
    ''' already typed.
    ''' </summary>
    Private Sub txtUserId_KeyEnter(sender As Object, e As EventArgs) Handles txtUserId.KeyEnter
        If txtUserPwd.Text.Length = 0 Then
            txtUserPwd.Focus()
        Else
            ' The password is wrapped as "ho" + password + "use" before MD5, so "abc" is hashed as
            ' "hoabcuse". Every manual login path builds the value the same way, and the server
            ' receives only this hash.
            Call sbUserLogin(RcUserLib.fnGetMD5("ho" + txtUserPwd.Text + "use"))
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the ID handler: Enter with an empty ID jumps back to the ID box, otherwise it logs
    ''' in.
    ''' </summary>
    Private Sub txtUserPwd_KeyEnter(sender As Object, e As EventArgs) Handles txtUserPwd.KeyEnter
        If txtUserId.Text.Length = 0 Then
            txtUserId.Focus()
        Else
            Call sbUserLogin(RcUserLib.fnGetMD5("ho" + txtUserPwd.Text + "use"))
        End If

    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Call sbUserLogin(RcUserLib.fnGetMD5("ho" + txtUserPwd.Text + "use"))

    End Sub

    ''' <summary>
    ''' Opens the ID/password recovery dialog only when the status captured at load is neither
    ''' "OFF", "UNABLE" nor "LOGOUT". "OFF" shows a fixed message, while the other two show the
    ''' status popup built from that result.
    ''' </summary>
    Private Sub btnUserIdPwdFind_Click(sender As Object, e As EventArgs) Handles btnUserIdPwdFind.Click
        Dim serverStatus = result.Result
        If serverStatus = "OFF" Then
            MsgBox("현재 서버가 OFF된 상태입니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical, Nothing)
        ElseIf serverStatus = "UNABLE" OrElse serverStatus = "LOGOUT" Then
            Dim SSP As New RiverControl.frmServerStatusPopup(Me.Icon, result)
            SSP.ShowDialog()
        Else
            Try
                Dim frmNewID As New frmUserIdPwdFind
                frmNewID.ShowDialog()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Registration is a chain of modal dialogs: an agreement, then three step forms. Each must
    ''' return OK before the next opens, and cancelling any of them ends the flow without a message.
    ''' Only after all four succeed is the account insert sent.
    ''' </summary>
    Private Sub btnUserRegister_Click(sender As Object, e As EventArgs) Handles btnUserRegister.Click
        Try
            ' The network and server status checks come first so no dialog opens when the request
            ' could not be sent.
            If My.Computer.Network.IsAvailable = False Then
                FUNC_MSGBOX.ShowMsg("엔트로FIT은 온라인상에서만 이용할 수 있습니다. 네트워크 접속 상태를 확인하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim serverStatus = result.Result
            If serverStatus = "OFF" Then
                MsgBox("현재 서버가 OFF된 상태입니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical, Nothing)
                Exit Sub
            ElseIf serverStatus = "UNABLE" OrElse serverStatus = "LOGOUT" Then
                Dim SSP As New RiverControl.frmServerStatusPopup(Me.Icon, result)
                SSP.ShowDialog()
                Exit Sub
            End If

            ' Uses the error code left in DBREQ by an earlier request. "-930" blocks registration
            ' here and also blocks login in sbUserLogin.
            If DBREQ.VARS_DBREQ_ERROR_CODE.Equals("-930") Then
                FUNC_MSGBOX.ShowMsg("PC 시간이 대한민국 표준시와 맞지 않습니다. PC 시간을 확인하여 주세요.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim frmAgree As New RiverControl.frmAgreementV2(My.Resources.galnozo_icon_16)
            If frmAgree.ShowDialog = DialogResult.OK Then

                Dim frmNewID As New frmUserRegisterStep1
                If frmNewID.ShowDialog = DialogResult.OK Then
                    Dim frmNewCo As New frmUserRegisterStep2
                    If frmNewCo.ShowDialog = DialogResult.OK Then
                        Dim frmNewEum As New frmUserRegisterStep3
                        If frmNewEum.ShowDialog = DialogResult.OK Then

                            Dim resultUserKey As Integer = 0
                            Try
                                ' The advertising-consent flag from the agreement form is sent for
                                ' both the SMS and the email event parameters.
                                dt = DBREQ.fnGetServerReqSelect("CS_USER_INSERT",
                                                                New SqlClient.SqlParameter("@UserName", frmNewID.fnGetUserName),
                                                                New SqlClient.SqlParameter("@UserMobile", frmNewID.fnGetUserMobile),
                                                                New SqlClient.SqlParameter("@CompanyTitle", frmNewCo.fnGetCompanyTitle),
                                                                New SqlClient.SqlParameter("@UserDivKey", frmNewCo.fnGetUserDivKey),
                                                                New SqlClient.SqlParameter("@UserAddrIdx", frmNewCo.fnGetAddrIdx),
                                                                New SqlClient.SqlParameter("@UserEmailId", frmNewEum.fnGetUserId),
                                                                New SqlClient.SqlParameter("@UserPwd", frmNewEum.fnGetUserPwd),
                                                                New SqlClient.SqlParameter("@UserPwdMask", frmNewEum.fnGetUserPwdMask),
                                                                New SqlClient.SqlParameter("@SmsEventTF", frmAgree.fnGetAdMsgTF),
                                                                New SqlClient.SqlParameter("@EmailEventTF", frmAgree.fnGetAdMsgTF))
                                ' If several rows come back, the last one's UserKey and AuthId
                                ' win. No rows leaves resultUserKey at 0.
                                If dt.Rows.Count > 0 Then
                                    For Each row As DataRow In dt.Rows
                                        resultUserKey = row("UserKey")
                                        DBREQ.VARS_SERVER_AUTH_ID = row("AuthId").ToString
                                    Next
                                End If
                            Catch ex As Exception
                                FUNC_COMMON.fnErrorReport(Me.Text, ex, frmNewID.fnGetUserMobile)
                            End Try

                            ' A positive key means the account was created. -99, -1 and -2 each
                            ' map to their own message, and 0 falls to the generic retry message,
                            ' either from an empty result or from an exception caught above.
                            If resultUserKey > 0 Then
                                Dim RF As New frmUserRegisterFinish(resultUserKey, frmNewID.fnGetUserName, frmNewCo.fnGetCompanyTitle, frmNewEum.fnGetUserId)
                                RF.ShowDialog()
                                ' The finish dialog is shown first, then the follow-up call runs
                                ' with the new key. The new ID is then copied into the login box
                                ' so the user only has to enter the password.
                                Call FUNC_SMS.fnAuthRealName(resultUserKey, frmNewEum.fnGetUserId)
                                txtUserId.Text = frmNewEum.fnGetUserId
                            ElseIf resultUserKey = -99 Then
                                FUNC_MSGBOX.ShowMsg("필수 입력 정보가 누락되었습니다.", MsgBoxStyle.Exclamation)

                            ElseIf resultUserKey = -1 Then
                                FUNC_MSGBOX.ShowMsg("사용할 수 없는 아이디입니다.", MsgBoxStyle.Exclamation)

                            ElseIf resultUserKey = -2 Then
                                FUNC_MSGBOX.ShowMsg("회원 가입을 할 수 없습니다. (DB 오류 발생)", MsgBoxStyle.Exclamation)

                            Else
                                FUNC_MSGBOX.ShowMsg("회원 가입을 할 수 없습니다. 잠시 후 다시 시도해 보시기 바랍니다. 오류가 계속되면 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
                            End If

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Guest login goes through the same server status gate, then logs in with fixed demo
    ''' credentials after a confirmation prompt.
    ''' </summary>
    Private Sub btnGuestLogin_Click(sender As Object, e As EventArgs) Handles btnGuestLogin.Click
        Dim serverStatus = result.Result
        If serverStatus = "OFF" Then
            MsgBox("현재 서버가 OFF된 상태입니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical, Nothing)
            Exit Sub

        ElseIf serverStatus = "UNABLE" OrElse serverStatus = "LOGOUT" Then
            Dim SSP As New RiverControl.frmServerStatusPopup(Me.Icon, result)
            SSP.ShowDialog()
            Exit Sub

        End If


        Dim USC As DialogResult
        USC = FUNC_MSGBOX.ShowMsg("데모 체험은 누구나 접속하여 엔트로FIT을 테스트 할 수 있습니다. 따라서, 테스트시에 개인정보를 입력하지 않도록 주의하여 주시기 바랍니다." & Chr(13) & Chr(10) &
                                       "또한, 일부 기능의 사용 제한이 있습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        ' Any answer other than No proceeds, so closing the box some other way also continues.
        If USC <> DialogResult.No Then
            txtUserId.Text = "galnozo"
            txtUserPwd.Text = "123456"
            ' The hash is built from the literal password, the same as if it had been typed, i.e.
            ' MD5 of "ho123456use".
            Call sbUserLogin(RcUserLib.fnGetMD5("ho" + "123456" + "use"))
        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Application.Exit asks the message loop to stop, and End then terminates the process
        ' immediately.
        Application.Exit()
        End
    End Sub


    ''' <summary>
    ''' Central login routine used by auto-login, the Enter keys, the login button and guest login.
    ''' UserPwd must already be the hashed value. It validates input and server state, calls
    ''' CS_USER_LOGIN, and fills the global VARS session fields from the returned row. It may then
    ''' require mobile verification for an unfamiliar IP, loads permissions, saves auto-login
    ''' settings, sends push notices and logs work entries. Finally it sets DialogResult to OK.
    ''' </summary>
    Private Sub sbUserLogin(ByVal UserPwd As String)

        ' The button is disabled to block double submission. Each early exit before the Try block
        ' has to re-enable it by hand, because the Finally only covers the Try.
        btnLogin.Enabled = False
        If txtUserId.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("아이디를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserId.Focus()
            btnLogin.Enabled = True
            Exit Sub
        ElseIf txtUserPwd.Text.Length = 0 And My.Settings.CONFIG_AUTO_LOGIN_TF.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserPwd.Focus()
            btnLogin.Enabled = True
            Exit Sub
        End If


        Dim serverStatus = result.Result
        If serverStatus = "OFF" Then
            MsgBox("현재 서버가 OFF된 상태입니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical, Nothing)
            btnLogin.Enabled = True
            Exit Sub
        ElseIf serverStatus = "UNABLE" OrElse serverStatus = "LOGOUT" Then
            Dim SSP As New RiverControl.frmServerStatusPopup(Me.Icon, result)
            SSP.ShowDialog()
            btnLogin.Enabled = True
            Exit Sub
        End If

        If DBREQ.VARS_DBREQ_ERROR_CODE.Equals("-930") Then
            FUNC_MSGBOX.ShowMsg("PC 시간이 대한민국 표준시와 맞지 않습니다. PC 시간을 확인하여 주세요.", MsgBoxStyle.Critical)
            btnLogin.Enabled = True
            Exit Sub
        End If


        Try

            Cursor = Cursors.WaitCursor

            ' The client IP and its lookup info are sent with the login. An empty IP is later
            ' treated as a sign of no network.
            Dim UserIpAddr = RcUserLib.fnGetIpAddress
            Dim UserIpAddrInfo = RcUserLib.fnGetIpAddressInfo(UserIpAddr)

            Dim userInvalidIp As Integer = 0

            dt = DBREQ.fnGetServerReqSelect("CS_USER_LOGIN",
                                                New SqlClient.SqlParameter("@UserEmailId", txtUserId.Text),
                                                New SqlClient.SqlParameter("@UserPwd", UserPwd),
                                                New SqlClient.SqlParameter("@PcVersion", System.Windows.Forms.Application.ProductVersion.ToString),
                                                New SqlClient.SqlParameter("@UserIp", UserIpAddr),
                                                New SqlClient.SqlParameter("@UserLocal", UserIpAddrInfo))

            ' Every field comes from the last returned row. A UserKey of exactly 2 turns on test
            ' mode, which later skips the IP verification, the settings save and the push
            ' notifications.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    DBREQ.VARS_SERVER_AUTH_ID = row("AuthId").ToString
                    VARS.VARS_LOGIN_USER_KEY = row("UserKey")
                    If VARS.VARS_LOGIN_USER_KEY = 2 Then
                        VARS.VARS_LOGIN_TEST_MODE_TF = True
                    Else
                        VARS.VARS_LOGIN_TEST_MODE_TF = False
                    End If

                    VARS.VARS_ADMIN_TF = row("AdminTF")
                    VARS.VARS_LOGIN_LOGINUSER_KEY = row("LoginKey")
                    VARS.VARS_LOGIN_COMPANY_TITLE = row("CompanyTitle").ToString
                    VARS.VARS_LOGIN_USER_ID = txtUserId.Text
                    VARS.VARS_LOGIN_USER_NAME = row("UserName").ToString
                    VARS.VARS_LOGIN_USER_TEL = row("UserTel").ToString
                    VARS.VARS_LOGIN_USER_MOBILE = row("UserMobile").ToString
                    VARS.VARS_LOGIN_USER_REGID_ADMIN = row("UserGcmRegId").ToString
                    VARS.VARS_LOGIN_USER_REGID = row("GcmRegId").ToString
                    VARS.VARS_LOGIN_WHITE_TF = row("WhiteTF")
                    VARS.VARS_LOGIN_SPAMWARN_TF = row("SpamWarnTF")
                    VARS.VARS_LOGIN_SPAMBLOCK_TF = row("SpamBlockTF")
                    VARS.VARS_LOGIN_NAME_AUTH_TF = row("NameAuthTF")
                    VARS.VARS_LOGIN_COUNT = row("LoginCount")
                    userInvalidIp = row("InvalidIp")

                    ' When both registration IDs are the same, the user ID is cleared so that push
                    ' mode 3 does not notify the same device twice.
                    If VARS.VARS_LOGIN_USER_REGID_ADMIN = VARS.VARS_LOGIN_USER_REGID Then
                        VARS.VARS_LOGIN_USER_REGID = ""
                    End If
                Next
            Else
                ' No row means no match. The key is reset to 0, and the branch below then uses
                ' that to tell network trouble apart from wrong credentials.
                VARS.VARS_ADMIN_TF = False
                VARS.VARS_LOGIN_USER_KEY = 0
                VARS.VARS_LOGIN_LOGINUSER_KEY = 0
                VARS.VARS_LOGIN_USER_ID = ""
                VARS.VARS_LOGIN_USER_NAME = ""
                VARS.VARS_LOGIN_USER_TEL = ""
                VARS.VARS_LOGIN_USER_MOBILE = ""
                VARS.VARS_LOGIN_USER_REGID_ADMIN = ""
                VARS.VARS_LOGIN_USER_REGID = ""
                VARS.VARS_LOGIN_NAME_AUTH_TF = False
                VARS.VARS_LOGIN_COUNT = 0
            End If


            Try
                If Not VARS.VARS_LOGIN_TEST_MODE_TF Then
                    ' A positive InvalidIp forces mobile verification. Success sets userInvalidIp
                    ' to 0 and records the IP through CS_USER_LOG_LOGIN_INSERT. Cancelling leaves
                    ' it positive, so the whole success branch is skipped with no further message.
                    If userInvalidIp > 0 Then

                        FUNC_MSGBOX.ShowMsg("최근 이 아이피에서 엔트로FIT을 이용한적이 없습니다. 안전한 사용을 위하여 휴대폰 인증을 하여 주세요.", MsgBoxStyle.Information)
                        Dim frmNewMA As New RiverControl.frmMobileAuth("엔트로FIT", VARS.VARS_LOGIN_USER_MOBILE, Me.Icon)
                        If frmNewMA.ShowDialog = DialogResult.OK Then
                            userInvalidIp = 0
                            FUNC_MSGBOX.ShowMsg("사용자 확인이 완료되었습니다. 감사합니다.", MsgBoxStyle.Information)
                            DBREQ.fnGetServerReqSelect("CS_USER_LOG_LOGIN_INSERT",
                                               New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                               New SqlClient.SqlParameter("@LoginKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                               New SqlClient.SqlParameter("@UserIp", UserIpAddr))
                        End If
                    End If
                End If
            Catch ex As Exception
                ' An exception here leaves userInvalidIp unchanged, so a positive value still
                ' stops the login.
                FUNC_MSGBOX.ShowMsg("로그인 오류가 발생하였습니다. 오류가 지속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

            If userInvalidIp = 0 Then
                ' Key 0 is diagnosed in order: no network or no IP address first, then a direct
                ' server status query. That query's result stays 0 if it fails, which gives the
                ' blocked-connection message, while a nonzero result means the credentials simply
                ' did not match.
                If VARS.VARS_LOGIN_USER_KEY = 0 Then
                    If My.Computer.Network.IsAvailable = False OrElse UserIpAddr.Length = 0 Then
                        FUNC_MSGBOX.ShowMsg("컴퓨터가 네트워크에 연결되지 않은 것 같습니다. (또는 방화벽 등에 의하여 사용이 차단되었을 수 있습니다.) 엔트로FIT은 온라인에서만 사용 가능하니 네트워크 접속 상태를 확인하여 주세요.", MsgBoxStyle.Exclamation)
                    Else

                        Dim serverConnectCheck As Integer = 0
                        Try
                            serverConnectCheck = DBREQ.fnGetServerReqScalar("CO_CALROFEN..CS_SERVER_STATUS_SELECT")
                        Catch ex2 As Exception
                        End Try

                        If serverConnectCheck = 0 Then
                            FUNC_MSGBOX.ShowMsg("방화벽, 공유기 또는 보안프로그램(V3, 알약 등) 등에 의하여 프로그램의 네트워크 접속이 차단된 것 같습니다. 보안 프로그램의 차단 내역 또는 보안 설정을 확인하여 주세요.", MsgBoxStyle.Exclamation)
                        Else
                            FUNC_MSGBOX.ShowMsg("일치하는 정보가 없습니다. 입력한 내용을 다시한번 확인해주세요.", MsgBoxStyle.Exclamation)
                        End If
                    End If

                    ' Leaving here still runs the Finally, which re-enables the button and
                    ' restores the cursor.
                    Exit Sub

                ElseIf VARS.VARS_LOGIN_USER_KEY = -1 Then

                    ' A key of -1 marks a restricted account and stops the login.
                    FUNC_MSGBOX.ShowMsg("입력한 계정은 이용 제한 조치되었습니다. 자세한 내용은 홈페이지로 문의하여 주세요.", MsgBoxStyle.Exclamation)
                    Exit Sub

                Else

                    ' A positive LoginKey loads per-login permission flags from
                    ' CS_USER_LOGINUSER_SELECT. If that returns no rows, the flags keep their
                    ' previous values. With no LoginKey, every flag below is set True.
                    If VARS.VARS_LOGIN_LOGINUSER_KEY > 0 Then
                        dt = DBREQ.fnGetServerReqSelect("CS_USER_LOGINUSER_SELECT",
                                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                            New SqlClient.SqlParameter("@LoginKey", VARS.VARS_LOGIN_LOGINUSER_KEY))

                        If dt.Rows.Count > 0 Then
                            For Each row As DataRow In dt.Rows
                                VARS.VARS_MEMBER_LIST_TF = row("MemberListTF")
                                VARS.VARS_MEMBER_PROGRAM_TF = row("MemberProgramTF")
                                VARS.VARS_MEMBER_PAYMENT_TF = row("MemberPaymentTF")
                                VARS.VARS_MENU_ATTEND_TF = row("MenuAttendTF")
                                VARS.VARS_MENU_PAYMENT_TF = row("MenuPaymentTF")
                                VARS.VARS_MENU_STATUS_TF = row("MenuStatusTF")
                                VARS.VARS_PERMIT_MEMBER_ADD_TF = row("PermitMemberAddTF")
                                VARS.VARS_PERMIT_MEMBER_REMOVE_TF = row("PermitMemberRemoveTF")
                                VARS.VARS_SMS_TF = row("SmsTF")
                                VARS.VARS_EXCEL_TF = row("ExcelTF")
                                VARS.VARS_PRINT_TF = row("PrintTF")
                            Next
                        End If

                    Else
                        VARS.VARS_MEMBER_LIST_TF = True
                        VARS.VARS_MEMBER_PROGRAM_TF = True
                        VARS.VARS_MEMBER_PAYMENT_TF = True
                        VARS.VARS_MENU_ATTEND_TF = True
                        VARS.VARS_MENU_PAYMENT_TF = True
                        VARS.VARS_MENU_STATUS_TF = True
                        VARS.VARS_PERMIT_MEMBER_ADD_TF = True
                        VARS.VARS_PERMIT_MEMBER_REMOVE_TF = True
                        VARS.VARS_SMS_TF = True
                        VARS.VARS_EXCEL_TF = True
                        VARS.VARS_PRINT_TF = True
                    End If

                    ' Called only after the permission flags are in place.
                    Call FUNC_LOGIN.sbLoginUserConfig()

                    Try
                        If Not VARS.VARS_LOGIN_TEST_MODE_TF Then
                            ' Test mode never touches saved settings. Otherwise the ID is always
                            ' remembered, and the hashed password is stored only when auto-login
                            ' is checked, which is the value the Load handler later replays. A
                            ' save failure only warns, and the login continues.
                            My.Settings.CONFIG_AUTO_LOGIN_ID = txtUserId.Text
                            If chkAutoLoginTF.Checked = True Then
                                My.Settings.CONFIG_AUTO_LOGIN_TF = UserPwd
                            Else
                                My.Settings.CONFIG_AUTO_LOGIN_TF = ""
                            End If
                            My.Settings.Save()
                        End If

                    Catch ex As Exception
                        FUNC_MSGBOX.ShowMsg("환경설정을 저장하지 못하였습니다. 이 오류가 발생하면 자동로그인을 할 수 없습니다.", MsgBoxStyle.Exclamation)
                    End Try

                    Try
                        If Not VARS.VARS_LOGIN_TEST_MODE_TF Then
                            Dim pushMsg = My.Computer.Name.ToString & "에서 " & VARS.VARS_LOGIN_USER_NAME & "님이 로그인하였습니다."
                            Dim rcFcm As New RiverControl.rcFcm(VARS.VARS_FCM_APIKEY, VARS.VARS_FCM_SENDERID)
                            ' PUSH_LOGIN_TF 1 notifies only the first registration ID, 2 only the
                            ' second, and 3 both. Each send also needs a non-empty ID. Failures
                            ' are reported with the user ID attached and do not stop the login.
                            If VARS.VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (VARS_AUTOSMS.PUSH_LOGIN_TF = 1 Or VARS_AUTOSMS.PUSH_LOGIN_TF = 3) Then
                                rcFcm.SendNotify(VARS.VARS_LOGIN_USER_REGID_ADMIN, "보안", pushMsg, Nothing)
                            End If

                            If VARS.VARS_LOGIN_USER_REGID.Length > 0 And (VARS_AUTOSMS.PUSH_LOGIN_TF = 2 Or VARS_AUTOSMS.PUSH_LOGIN_TF = 3) Then
                                rcFcm.SendNotify(VARS.VARS_LOGIN_USER_REGID, "보안", pushMsg, Nothing)
                            End If
                        End If


                    Catch ex As Exception
                        FUNC_COMMON.fnErrorReport(Me.Text, ex, "푸시전송오류/" & txtUserId.Text)

                    End Try

                    Try
                        ' The logo image is reset and then reassigned, and any error is ignored.
                        Me.pnlLoginLogo.BackgroundImage = Nothing
                        Me.pnlLoginLogo.BackgroundImage = My.Resources.login_logo
                    Catch ex As Exception

                    End Try

                    Dim wi = WindowsIdentity.GetCurrent()
                    Dim wp = New WindowsPrincipal(wi)

                    ' Runs under an administrator token add a separate work-log entry before the
                    ' normal login entry.
                    Dim runAsAdmin = wp.IsInRole(WindowsBuiltInRole.Administrator)
                    If runAsAdmin Then
                        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "관리자 권한으로 실행(" & My.Computer.Name & "/" & System.Windows.Forms.Application.ProductVersion.ToString & ")", 0)
                    End If

                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "로그인(" & My.Computer.Name & "/" & System.Windows.Forms.Application.ProductVersion.ToString & ")", 0)

                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller. Only this path sets it, so every failure path leaves the form
                    ' open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                End If

            End If

        Catch ex As Exception
            FUNC_MSGBOX.ShowMsg("로그인 오류가 발생하였습니다. 오류가 지속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            ' Runs on every path inside the Try, including the early Exit Sub calls and unexpected
            ' errors.
            btnLogin.Enabled = True
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnLogin_MouseEnter(sender As Object, e As EventArgs) Handles btnLogin.MouseEnter
        ' Swaps the hover image in and out on the login button.
        btnLogin.Image = My.Resources.btn_login_over
    End Sub

    Private Sub btnLogin_MouseLeave(sender As Object, e As EventArgs) Handles btnLogin.MouseLeave
        btnLogin.Image = My.Resources.btn_login
    End Sub
End Class
