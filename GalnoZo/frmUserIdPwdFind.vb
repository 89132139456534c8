Imports System.Data.SqlClient
Imports RiverControl

Public Class frmUserIdPwdFind
    ''' <summary>
    ''' Holds the code generated by the most recent SMS request. btnAuthentication_Click compares
    ''' the typed code against it. It starts empty, but an empty input is rejected before the
    ''' comparison, so nothing matches until a code has been sent.
    ''' </summary>
    Dim strAuthNum As String = ""

    Private Sub frmUserIdPwdFind_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    '========================================================================
    ' 폼 유효성 검사
    '------------------------------------------------------------------------
    Private Function fnFormValidCheck() As Boolean
        ' Disables the panel and the OK/Cancel buttons before checking. On a False return the
        ' caller turns them back on. On True they stay off until the caller's Finally block
        ' restores them after the server call.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        '-- 이름
        '---------------------------------------------------------------
        If txtUserName.Text.Length = 0 Then
            ShowMsg("등록한 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserName.Focus()
            Return False
        End If

        '-- 휴대폰
        '---------------------------------------------------------------
        If txtUserMobile.Text.Length = 0 Then
            ShowMsg("등록한 휴대폰을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserMobile.Focus()
            Return False
        End If

        Return True

    End Function


    '===========================================================================
    ' 아이디 찾기
    '---------------------------------------------------------------------------
    Private Sub btnFindId_Click(sender As Object, e As EventArgs) Handles btnFindId.Click
        '-- 사용자 유효성 체크
        '---------------------------------------------------------------
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        ' Any exception from the query or the masking goes to fnErrorReport, and the Finally block
        ' restores the disabled controls in every case.
        Try
            Cursor = Cursors.WaitCursor

            '-- 아이디 찾상 쿼리 호출 및 결과 확인
            '-------------------------------------------------------
            dt = DBREQ.fnGetServerReqSelect("CS_USER_SELECT_FINDID", New SqlParameter() {
                        New SqlParameter("@UserName", txtUserName.Text),
                        New SqlParameter("@UserMobile", txtUserMobile.Text)
            })

            ' Every returned row adds one list entry, so several accounts matching the same name
            ' and mobile are all listed.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Dim strUserEmailId As String = dr.Item("UserEmailId").ToString     '-- 아이디 (UserEmailId)

                    Dim strId As String = ""
                    Dim strDoMain As String = ""

                    '-- 이메일 형식인 경우 이메일의 일부분을 마스킹 처리함 
                    If InStr(strUserEmailId, "@") > 0 Then
                        ' Splitting on '@' keeps only the first two pieces, so any text after a
                        ' second '@' is dropped from the displayed value.
                        strId = strUserEmailId.Split(CChar("@"))(0)
                        strDoMain = strUserEmailId.Split(CChar("@"))(1)

                        '-- ID의 일부를 마스킹 처리함
                        If strId.Length > 3 Then
                            ' Keeps the first character, replaces characters 1 and 2 with two
                            ' marks, and keeps the rest. For example, "abcdef" becomes "a●●def"
                            ' and "abcd" becomes "a●●d". Parts of three characters or fewer are
                            ' shown unmasked.
                            strId = strId.Substring(0, 1) & "●●" & strId.Substring(3, strId.Length - 3)
                        End If

                        '-- 도메인의 일부를 마스킹 처리함
                        If strDoMain.Length > 3 Then
                            ' The domain gets the same treatment, so "gmail.com" is shown as
                            ' "g●●il.com".
                            strDoMain = strDoMain.Substring(0, 1) & "●●" & strDoMain.Substring(3, strDoMain.Length - 3)
                        End If

                        '-- 마스킹 처리된 내용을 UserEmailId에 대입
                        strUserEmailId = strId & "@" & strDoMain
                    Else   '-- 이메일 형식이 아닌 경우
                        If strUserEmailId.Length > 3 Then
                            strUserEmailId = strUserEmailId.Substring(0, 1) & "●●" & strUserEmailId.Substring(3, strUserEmailId.Length - 3)
                        End If
                    End If

                    '-- 아이디 및 등록일자 리스트뷰에 대입
                    With lvUserEmailId.Items.Add(strUserEmailId, 0).SubItems
                        .Add(RcUserLib.fnFormatDate(dr.Item("RegDate")))   '-- 등록일자
                    End With

                    ' Copies the mobile that just matched into the SMS field and locks it, along
                    ' with the search inputs, so the code is later sent to that number. This runs
                    ' once per row, but the values are the same each time.
                    txtUserMobileAuth.Text = txtUserMobile.Text
                    txtUserMobileAuth.Enabled = False
                    txtUserName.Enabled = False
                    txtUserMobile.Enabled = False
                    btnFindId.Enabled = False
                Next
            Else
                ' Reached only when the procedure returns no rows. The inputs stay enabled so the
                ' user can correct them and search again.
                ShowMsg("입력한 정보가 일치하는 정보가 없습니다.", MsgBoxStyle.Information)
                txtUserName.Focus()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    '=========================================================================
    ' 인증 문자 요청
    '-------------------------------------------------------------------------
    Private Function fnFormValidCheck_AuthNum() As Boolean
        ' Uses the same disable-then-caller-restores pattern as fnFormValidCheck.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False


        '-- 아이디
        '---------------------------------------------------------------
        If txtUserEmailId.Text.Length = 0 Then
            ShowMsg("이메일 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '-- 핸드폰
        '---------------------------------------------------------------
        If txtUserMobileAuth.Text.Length < 3 Then
            ShowMsg("휴대폰 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Select Case txtUserMobileAuth.Text.Substring(0, 3)
            ' An empty Case body accepts these prefixes. Any other first three digits are
            ' rejected, for example "0212345678" fails on "021".
            Case "010", "011", "016", "017", "018", "019"
            Case Else
                ShowMsg("입력한 번호는 휴대폰 번호가 아닙니다.", MsgBoxStyle.Exclamation)

                Return False
        End Select


        Return True

    End Function
    Private Sub btnSendAuthNum_Click(sender As Object, e As EventArgs) Handles btnSendAuthNum.Click
        '-- 사용자 유효성 체크
        '---------------------------------------------------------------
        If fnFormValidCheck_AuthNum() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            '-- 사용자 인증정보 테이블 사용자 추가
            '---------------------------------------------------------------
            strAuthNum = RcUserLib.fnGetRandomString(4, True)           '-- 인증번호
            Dim strMessage As String = "[엔트로FIT] 인증번호 [" & strAuthNum & "]를 정확히 입력하여 주세요."

            '-- 인증번호 전송용 함수 호출하여 SMS 발송 프로시져 실행 결과 확인
            If CInt(DBREQ.fnGetServerReqScalar("CS_SMS_SEND_ADMIN_PWDFIND", New SqlParameter() {
                        New SqlParameter("@UserEmailId", txtUserEmailId.Text),
                        New SqlParameter("@Phone", txtUserMobileAuth.Text),
                        New SqlParameter("@Message", strMessage)
            })) = 1 Then

                ' After a successful send, the ID and search inputs are locked so the verified
                ' code stays tied to this email ID and phone.
                txtUserEmailId.Enabled = False
                txtUserName.Enabled = False
                txtUserMobile.Enabled = False
                btnFindId.Enabled = False

                ' Errors from the notice dialog are swallowed so they do not reach fnErrorReport
                ' or hide that the SMS was already sent.
                Try
                    Dim fsvEoRcv As New frmSmsNoRcvErrorView("엔트로FIT", Me.Icon, txtUserMobileAuth.Text)
                    fsvEoRcv.ShowDialog()
                Catch ex As Exception
                End Try
            Else
                ShowMsg("입력한 정보와 일치하는 계정이 없습니다. 입력한 정보를 확인하여 주세요.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    '-- 본인인증 요청
    '----------------------------------------------------------------------
    Private Sub btnNameAuthPwd_Click(sender As Object, e As EventArgs) Handles btnNameAuthPwd.Click
        '-- 입력체크 포커스 이동은 생략
        '-----------------------------------------------------------------
        If txtUserEmailId.Text.Length = 0 Then
            ShowMsg("아이디를 입력해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim strAuthUrl As String = ""
            Dim strPostData As String = ""
            Dim strHashAPI As String = ""

            ' The hash input is the fixed prefix "VF", the text of -1, the typed ID, and a
            ' constant, hashed with fnGetMD5. It is then sent as the hash field inside the
            ' encrypted payload.
            strHashAPI = RcUserLib.fnGetMD5("VF" & CStr(-1) & txtUserEmailId.Text & "HASH_SECRET_PLACEHOLDER")
            ' The whole query string, including the hash, is encrypted with fnGetEncryptAES and
            ' passed as the single q parameter of the URL below.
            strPostData = RcUserLib.fnGetEncryptAES("ProgramDiv=VF" & "&UserId=" & txtUserEmailId.Text & "&Mode=PWD&hash=" & strHashAPI, "AES_KEY_PLACEHOLDER")

            strAuthUrl = "https://auth.example/auth/?q=" & strPostData

            Dim fwvAuth As New frmWebView("엔트로FIT 본인 확인", strAuthUrl, 520, My.Resources.galnozo_icon_16, True, False)
            ' Only a Cancel result from the web view is inspected. The success notice appears only
            ' when the page body contains the completion text at an index greater than 0.
            If fwvAuth.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                If fwvAuth.fnGetDocumentBody.IndexOf("본인인증 완료") > 0 Then
                    ShowMsg("변경된 비밀번호로 로그인 후 비밀번호를 변경하여 주시기 바랍니다.", MsgBoxStyle.Information)
                    Me.DialogResult = DialogResult.Cancel
                End If
            End If

            ' Runs after the web view closes, whatever its result, so the form closes with Cancel
            ' on this path. The password-modify path instead returns OK.
            Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnAuthentication_Click(sender As Object, e As EventArgs) Handles btnAuthentication.Click
        If txtMobileAuthNum.Text.Length = 0 Then
            ShowMsg("인증번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A plain string comparison, so it is case-sensitive and surrounding spaces are not
        ' trimmed.
        If txtMobileAuthNum.Text <> strAuthNum Then
            ShowMsg("인증번호 확인 후 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ShowMsg("인증번호가 확인되었습니다. 아래의 비밀번호를 재설정하여 주세요.", MsgBoxStyle.Information)

        ' A correct code unlocks the new-password fields and locks the SMS controls. After this,
        ' the code cannot be resent or re-entered in this form instance.
        txtUserPwd.Enabled = True
        txtUserPwd2.Enabled = True
        btnPwdModify.Enabled = True
        txtUserMobileAuth.Enabled = False
        btnSendAuthNum.Enabled = False
        txtMobileAuthNum.Enabled = False
        btnAuthentication.Enabled = False
    End Sub

    '=================================================================================
    ' 정보 변경 유효성 체크
    '---------------------------------------------------------------------------------
    Private Function fnFormValidCheck_PwdModify() As Boolean
        ' Uses the same disable-then-caller-restores pattern as the other validation functions.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        '-- 비밀번호 입력 확인 및 비밀번호 유효성 체크후 비밀번호 변경
        '---------------------------------------------------------------
        If txtUserPwd.Text.Length = 0 Then
            ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserPwd2.Text.Length = 0 Then
            ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Only the first field's length is checked; the equality check below makes the second
        ' field the same length.
        If txtUserPwd.Text.Length < 6 Then
            ShowMsg("비밀번호가 너무 짧습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserPwd.Text <> txtUserPwd2.Text Then
            ShowMsg("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True

    End Function

    Private Sub btnPwdModify_Click(sender As Object, e As EventArgs) Handles btnPwdModify.Click
        '-- 사용자 유효성 체크
        '---------------------------------------------------------------
        If fnFormValidCheck_PwdModify() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            '-- 비밀번호 재설정
            '-------------------------------------------------------
            DBREQ.fnGetServerReqSelect("CS_USER_UPDATE_PWD", New SqlParameter() {
                        New SqlParameter("@UserEmailId", txtUserEmailId.Text),
                        New SqlParameter("@UserPwd", RcUserLib.fnGetMD5("ho" & txtUserPwd.Text & "use"))
            })

            ' Only an exception from the update skips this message and the OK result. Otherwise
            ' the form reports success and closes with OK.
            ShowMsg("비밀번호가 재설정되었습니다.", MsgBoxStyle.Information)
            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
