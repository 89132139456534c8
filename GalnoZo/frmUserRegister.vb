''' <summary>
''' Registers a new user account in a dialog form. Two button steps come first, and each locks its
''' field once it succeeds: the ID duplicate check and the mobile verification, which sends a code
''' by SMS and compares what the user types. Confirming runs the full form check, an optional per-IP
''' rate check and the insert procedure, then stores the new key and returns OK. Form-level state
''' ties these steps together. A disabled ID box marks a checked ID, and a flag marks a verified
''' mobile number. After an OK result, the caller can read the user key, the ID and the business
''' type through the public getters.
''' </summary>
Public Class frmUserRegister
    ''' <summary>
    ''' Holds the code most recently sent by SMS. It stays empty until a send succeeds, and each new
    ''' send replaces it.
    ''' </summary>
    Dim strAuthNum As String = ""
    ''' <summary>
    ''' Set only by a correct code match. Validation refuses to submit while it is False.
    ''' </summary>
    Dim blnMobileAuthTF As Boolean = False
    ''' <summary>
    ''' Stays 0 until the insert returns a positive key. Callers should read it only after the
    ''' dialog returns OK.
    ''' </summary>
    Dim intNewUserKey As Integer = 0

    ''' <summary>
    ''' Fills both combos, passing a placeholder caption for each. Validation later treats key 0 for
    ''' business type and -1 for region as no selection.
    ''' </summary>
    Private Sub frmUserRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboUserDiv(cboUserDiv, "업종 분류 선택")
        RiverControl.RcCombo.fnSetComboWeatherArea(cboAddrIdx, "지역 선택")
    End Sub

    Public Function fnGetUserEmailId() As String
        Return txtUserId.Text
    End Function

    Public Function fnGetUserKey() As Integer
        Return intNewUserKey
    End Function
    ''' <summary>
    ''' Reads the business type through the shared combo helper rather than the combo's own selected
    ''' key.
    ''' </summary>
    Public Function fnGetUserDiv() As Integer
        Return CInt(RiverControl.RcCode.fnGetComboValue(cboUserDiv))
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, so only one message appears. The form is
    ''' disabled before any check, so on False the caller must turn the panel and buttons back on.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' The three consent boxes each show the same message when they are not checked.
        If chkConfirm1.Checked = False Then
            FUNC_MSGBOX.ShowMsg("개인정보 파기에 대한 동의를 하여주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If chkConfirm2.Checked = False Then
            FUNC_MSGBOX.ShowMsg("개인정보 파기에 대한 동의를 하여주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If chkAgreeTF.Checked = False Then
            FUNC_MSGBOX.ShowMsg("개인정보 파기에 대한 동의를 하여주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtCompanyTitle.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("회사명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If cboUserDiv.fnGetSelectedKey() = 0 Then
            FUNC_MSGBOX.ShowMsg("업종을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If cboAddrIdx.fnGetSelectedKey() = -1 Then
            FUNC_MSGBOX.ShowMsg("지역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' txtUserId is disabled only after a successful duplicate check, so an enabled box means
        ' the ID is still unverified.
        If txtUserId.Enabled = True Then
            FUNC_MSGBOX.ShowMsg("아이디 중복 여부를 확인하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserPwd.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtUserPwd2.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Both password boxes must be non-empty, at least six characters long and equal. Only the
        ' first box is checked for length, since the equality check covers the second.
        If txtUserPwd.Text.Length < 6 Then
            FUNC_MSGBOX.ShowMsg("비밀번호가 너무 짧습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtUserPwd.Text <> txtUserPwd2.Text Then
            FUNC_MSGBOX.ShowMsg("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserEmail.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("이메일 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserMobile.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("휴대전화 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' The flag can be set only in btnConfirmAuthNum_Click after a code match.
        If blnMobileAuthTF = False Then
            FUNC_MSGBOX.ShowMsg("휴대전화 인증을 완료하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Failed validation leaves the form disabled, so the controls are turned back on here before
    ''' exiting.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The IP limit check is best effort. An empty IP skips it, and any exception is
            ' swallowed, so registration still goes on. A count of -1 blocks sign-up for this IP.
            ' The Exit Sub still runs the outer Finally, so the form is turned back on.
            Try
                Dim strMyIp As String = ""
                strMyIp = RiverControl.RcUserLib.fnGetIpAddress
                If strMyIp.Length > 0 Then
                    Dim intRegCount As Integer = 0
                    intRegCount = DBREQ.fnGetServerReqScalar("CO_CALROFEN..CS_PROJECT_REGLOG_SELECT", New SqlClient.SqlParameter("@ProjectKey", 31),
                                                                                                    New SqlClient.SqlParameter("@RegUserIp", strMyIp))
                    If intRegCount = -1 Then
                        FUNC_MSGBOX.ShowMsg("동일 아이피에서 중복적으로 회원 가입을 하여 24시간 동안 회원가입을 할 수 없습니다.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
            End Try

            ' The user type comes from the combo value. The address is the region text, a space
            ' and the shop address, for example "Busan" and "12 Main St" become "Busan 12 Main
            ' St". The password is wrapped in a fixed prefix and suffix and then hashed with MD5.
            ' The mask is always six bullet characters, whatever the real length. The mobile
            ' number loses its dashes, so "010-1234-5678" is stored as "01012345678". The ID and
            ' email are lowercased.
            dt = DBREQ.fnGetServerReqSelect("CS_USER_INSERT",
                                             New SqlClient.SqlParameter("@CompanyTitle", txtCompanyTitle.Text),
                                             New SqlClient.SqlParameter("@UserDivKey", CInt(RiverControl.RcCode.fnGetComboValue(cboUserDiv))),
                                             New SqlClient.SqlParameter("@UserAddrIdx", cboAddrIdx.fnGetSelectedKey()),
                                             New SqlClient.SqlParameter("@ShopAddress", cboAddrIdx.fnGetSelectedText() & " " & txtShopAddress.Text),
                                             New SqlClient.SqlParameter("@UserName", txtUserName.Text),
                                             New SqlClient.SqlParameter("@UserEmailId", txtUserId.Text.ToLower),
                                             New SqlClient.SqlParameter("@UserPwd", RiverControl.RcUserLib.fnGetMD5("ho" & txtUserPwd.Text & "use")),
                                             New SqlClient.SqlParameter("@UserPwdMask", StrDup(6, "●")),
                                             New SqlClient.SqlParameter("@UserMobile", txtUserMobile.Text.Replace("-", "")),
                                             New SqlClient.SqlParameter("@UserEmail", txtUserEmail.Text.ToLower),
                                             New SqlClient.SqlParameter("@SmsEventTF", chkSmsEventTF.Checked),
                                             New SqlClient.SqlParameter("@EmailEventTF", chkEmailEventTF.Checked)
                                             )

            Dim intResUserKey As Integer = 0
            ' Each row overwrites the key and the server auth ID, so the last row returned wins.
            If dt.Rows.Count > 0 Then
                For Each Row As DataRow In dt.Rows
                    intResUserKey = Row("UserKey")
                    DBREQ.VARS_SERVER_AUTH_ID = Row("AuthId").ToString
                Next
            End If

            ' A positive key means success. The codes -99, -1 and -2 each get their own message,
            ' and anything else, including 0 from an empty result, gets the generic retry message.
            If intResUserKey > 0 Then
                intNewUserKey = intResUserKey
                FUNC_MSGBOX.ShowMsg("회원 가입이 완료되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes the modal dialog. The Finally block still re-enables
                ' the controls before it closes.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                If intResUserKey = -99 Then
                    FUNC_MSGBOX.ShowMsg("필수 입력 정보가 누락되었습니다.", MsgBoxStyle.Exclamation)
                ElseIf intResUserKey = -1 Then
                    FUNC_MSGBOX.ShowMsg("사용할 수 없는 아이디입니다.", MsgBoxStyle.Exclamation)
                ElseIf intResUserKey = -2 Then
                    FUNC_MSGBOX.ShowMsg("회원 가입을 할 수 없습니다. (DB 오류 발생)", MsgBoxStyle.Exclamation)
                Else
                    FUNC_MSGBOX.ShowMsg("회원 가입을 할 수 없습니다. 잠시 후 다시 시도해 보시기 바랍니다. 오류가 계속되면 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The ID needs at least six characters and no special characters before the server is asked.
    ''' </summary>
    Private Sub btnDupliCheck_Click(sender As Object, e As EventArgs) Handles btnDupliCheck.Click
        If txtUserId.Text.Length < 6 Then
            FUNC_MSGBOX.ShowMsg("아이디는 6자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If RiverControl.RcUserLib.fnValidSpCharTF(txtUserId.Text) = False Then
            FUNC_MSGBOX.ShowMsg("아이디에 특수 문자는 사용할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The text is lowercased before the check, so the same form is checked and later
            ' inserted.
            txtUserId.Text = txtUserId.Text.ToLower
            Dim intUserId As Integer = 0
            intUserId = DBREQ.fnGetServerReqScalar("CS_USER_SELECT_DUPLICHECK", New SqlClient.SqlParameter("@UserId", txtUserId.Text))
            ' A positive scalar means the ID is taken. Otherwise the box and the button are
            ' locked, which is the signal fnFormValidCheck relies on.
            If intUserId > 0 Then
                FUNC_MSGBOX.ShowMsg("아쉽지만 누군가 사용중인 아이디입니다.", MsgBoxStyle.Exclamation)
                txtUserId.Focus()
                Exit Sub
            Else
                FUNC_MSGBOX.ShowMsg("멋진 아이디입니다. 사용해도 좋습니다.", MsgBoxStyle.Information)
                txtUserId.Enabled = False
                btnDupliCheck.Enabled = False
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSendAuthNum_Click(sender As Object, e As EventArgs) Handles btnSendAuthNum.Click
        ' The length guard stops Substring(0, 3) from throwing on input shorter than three
        ' characters.
        If txtUserMobile.Text.Length < 3 Then
            FUNC_MSGBOX.ShowMsg("휴대전화 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only these six prefixes count as mobile numbers. Dashes after the prefix do not matter,
        ' because only the first three characters are tested.
        Select Case txtUserMobile.Text.Substring(0, 3)
            Case "010", "011", "016", "017", "018", "019"
            Case Else
                FUNC_MSGBOX.ShowMsg("입력한 번호는 휴대전화 번호가 아닙니다.", MsgBoxStyle.Exclamation)
                Exit Sub
        End Select

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The new code replaces any earlier one, so only the latest SMS can pass.
            strAuthNum = RiverControl.RcUserLib.fnGetRandomString(4, True)
            Dim strSendMsg As String = "[엔트로FIT] 인증번호 [" & strAuthNum & "]를 정확히 입력하여 주세요."
            Dim intResult As Integer = 0
            intResult = DBREQ.fnGetServerReqScalar("CS_SMS_SEND_ADMIN", New SqlClient.SqlParameter("@Phone", txtUserMobile.Text),
                                                                        New SqlClient.SqlParameter("@Message", strSendMsg),
                                                                        New SqlClient.SqlParameter("@MsgMemo", "회원가입")
                                                                        )
            ' A positive result locks the number field and the send button, so the number that was
            ' verified is the one submitted. The follow-up dialog is optional, and its failures
            ' are ignored.
            If intResult > 0 Then
                txtUserMobile.Enabled = False
                btnSendAuthNum.Enabled = False
                Try
                    Dim frmView As New RiverControl.frmSmsNoRcvErrorView("엔트로FIT", Me.Icon, txtUserMobile.Text)
                    frmView.ShowDialog()
                Catch ex As Exception
                End Try

            Else
                ' -1 means the number is under a usage restriction. Any other non-positive result
                ' is treated as a send failure.
                If intResult = -1 Then
                    FUNC_MSGBOX.ShowMsg("입력한 번호는 이용 제한 조치되어 인증받을 수 없습니다.", MsgBoxStyle.Exclamation)
                Else
                    FUNC_MSGBOX.ShowMsg("인증번호 전송에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnConfirmAuthNum_Click(sender As Object, e As EventArgs) Handles btnConfirmAuthNum.Click
        ' If no code was sent, strAuthNum is still empty. Rejecting empty input here means nothing
        ' can match before a successful send.
        If txtMobileAuthNum.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("인증번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtMobileAuthNum.Text <> strAuthNum Then
            FUNC_MSGBOX.ShowMsg("인증번호 확인 후 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            If txtMobileAuthNum.Text = strAuthNum Then
                FUNC_MSGBOX.ShowMsg("휴대전화 인증이 완료되었습니다.", MsgBoxStyle.Information)
                ' On a match the entry controls are locked and the flag is set, so the
                ' verification cannot be repeated or undone from the form.
                txtMobileAuthNum.Enabled = False
                btnConfirmAuthNum.Enabled = False
                blnMobileAuthTF = True
            End If
        End If
    End Sub
End Class
