Imports RiverControl

Public Class frmConfigSenderNumAdd

    ''' <summary>
    ''' Zero means a new number is being registered; a positive key means an existing record is
    ''' loaded by update_info. After a successful save it is replaced by the stored procedure's
    ''' result.
    ''' </summary>
    Private intSenderKey As Integer = 0
    ''' <summary>
    ''' Read only in the Load handler: "ARS" in any letter case selects voice authentication, and
    ''' every other value selects SMS.
    ''' </summary>
    Private strPhoneDiv As String = "ARS"
    ''' <summary>
    ''' In expire mode, update_info re-enables authentication for an existing record, the duplicate
    ''' check is skipped, and fnFormValidCheck demands a matching code even though intSenderKey is
    ''' non-zero.
    ''' </summary>
    Private blnExpireModeTF As Boolean = False

    ''' <summary>
    ''' Passed as the sending number to fnSmsSendAdmin and quoted back to the user in the sent-code
    ''' message.
    ''' </summary>
    Private strCustomerTel As String = "15000000"
    ''' <summary>
    ''' Holds the most recently generated code. It stays empty until btnSendAuthNum_Click runs past
    ''' its checks, and fnFormValidCheck treats empty as "no code requested".
    ''' </summary>
    Private strAuthNum As String = ""
    ''' <summary>
    ''' Raised by one on each code mismatch in fnFormValidCheck and reset to 0 on every successful
    ''' send. btnOk_Click acts only when it equals exactly 5.
    ''' </summary>
    Private intAuthErrorCnt As Integer = 0
    ''' <summary>
    ''' Seconds left to enter the code; 180 is three minutes. It is reset on each successful send
    ''' and counted down by Timer_1000_Tick.
    ''' </summary>
    Private intRemaindTime As Integer = 180

    ''' <summary>
    ''' Used for a new registration: intSenderKey stays 0 and blnExpireModeTF stays False.
    ''' </summary>
    Public Sub New(Optional PhoneDiv As String = "ARS")
        Me.InitializeComponent()
        strPhoneDiv = PhoneDiv
    End Sub

    ''' <summary>
    ''' Used for an existing record: strPhoneDiv keeps its "ARS" default, so the phone type is only
    ''' corrected by update_info when ExpireModeTF is True.
    ''' </summary>
    Public Sub New(inSenderKey As Integer, Optional ExpireModeTF As Boolean = False)
        Me.InitializeComponent()
        Me.intSenderKey = inSenderKey
        Me.blnExpireModeTF = ExpireModeTF
    End Sub

    ''' <summary>
    ''' The order matters. The ARS/SMS defaults are applied first so that update_info can override
    ''' them from the stored number in expire mode. A new record gets a limit date of one year after
    ''' today, in yyyy-MM-dd form.
    ''' </summary>
    Private Sub frmConfigSenderNumAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        If strPhoneDiv.ToUpper.Equals("ARS") Then
            txtPhoneDiv.Text = "ARS"
            txtPhone.fnSetAreaNumberType = rcPhoneBox.NumberType.WIDE
            RcCommentLabel1.fnSetText = "ARS 음성 안내를 듣고 인증번호를 입력하세요."
        Else
            txtPhoneDiv.Text = "SMS"
            txtPhone.fnSetAreaNumberType = rcPhoneBox.NumberType.SMS
            RcCommentLabel1.fnSetText = "휴대폰으로 전송된 메시지의 인증번호를 입력하세요."
        End If

        If intSenderKey > 0 Then
            Call update_info()
        Else
            txtLimitDate.Text = Now.AddYears(1).ToString("yyyy-MM-dd")
        End If

        If blnExpireModeTF Then
            Me.Text = "유효기간 연장"
            txtTitle.Text = "유효기간 연장"
        End If

        txtPhone.Focus()
    End Sub

    ''' <summary>
    ''' Read by the caller after the dialog closes; after a save it holds the key returned by
    ''' CS_USER_SENDERNUM_INSERT.
    ''' </summary>
    Public Function fnGetSenderKey() As Integer
        Return intSenderKey
    End Function

    Public Function fnGetNumber() As String
        Return txtPhone.Text
    End Function

    ''' <summary>
    ''' Fills the form from CS_USER_SENDERNUM_SELECT for the current user and intSenderKey. The
    ''' phone and authentication controls are locked because a registered number cannot be changed.
    ''' Expire mode re-opens authentication and locks the name and use flag instead.
    ''' </summary>
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SENDERNUM_SELECT", New SqlClient.SqlParameter() {
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@SenderKey", intSenderKey),
                New SqlClient.SqlParameter("@UseTF", -1)
            })

            ' If several rows come back, each one overwrites the controls, so the last row's
            ' values are the ones shown.
            If dt.Rows.Count > 0 Then
                For Each vRow As DataRow In dt.Rows
                    '팝업 Form 변수에 넣음
                    txtPhone.Enabled = False
                    btnSendAuthNum.Enabled = False
                    txtAuthNum.Enabled = False

                    txtRemainTime.fnSetText = "한번 등록한 번호는 수정할 수 없습니다."

                    If blnExpireModeTF Then
                        ' A stored number starting with 010, 011, 016, 017, 018 or 019 is
                        ' authenticated by SMS; any other prefix uses ARS. For example,
                        ' "0212345678" selects ARS and "01012345678" selects SMS.
                        If vRow("SenderNumber").ToString.StartsWith("010") Or vRow("SenderNumber").ToString.StartsWith("011") _
                            Or vRow("SenderNumber").ToString.StartsWith("016") Or vRow("SenderNumber").ToString.StartsWith("017") _
                            Or vRow("SenderNumber").ToString.StartsWith("018") Or vRow("SenderNumber").ToString.StartsWith("019") Then
                            txtPhoneDiv.Text = "SMS"
                            txtPhone.fnSetAreaNumberType = rcPhoneBox.NumberType.SMS
                            RcCommentLabel1.fnSetText = "휴대폰으로 전송된 메시지의 인증번호를 입력하세요."
                        Else
                            txtPhoneDiv.Text = "ARS"
                            txtPhone.fnSetAreaNumberType = rcPhoneBox.NumberType.WIDE
                            RcCommentLabel1.fnSetText = "ARS 음성 안내를 듣고 인증번호를 입력하세요."
                        End If
                        btnSendAuthNum.Enabled = True
                        txtAuthNum.Enabled = True

                        txtSenderName.Enabled = False
                        chkUseTF.Enabled = False
                    End If

                    ' A record whose ValidCheckTF is false also gets its name field locked,
                    ' independent of expire mode.
                    If CBool(vRow("ValidCheckTF")) = False Then
                        txtSenderName.Enabled = False
                    End If
                    txtPhone.fnSetNumber = vRow("SenderNumber")
                    txtSenderName.Text = vRow("SenderName")
                    txtLimitDate.Text = RcUserLib.fnFormatDate(vRow("LimitDate"))
                    chkUseTF.Checked = CBool(vRow("UseTF"))
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSendAuthNum_Click(sender As Object, e As EventArgs) Handles btnSendAuthNum.Click
        '------------------------------------------------------
        '사전체크
        '------------------------------------------------------
        If txtPhone.fnGetNumber().Length < 6 Then
            ShowMsg("정확한 전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If RcUserLib.fnValidPhoneNumber(txtPhone.fnGetNumber()) = False Then
            ShowMsg("정확한 전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A wide representative number entered directly is refused; the user must pick it from the
        ' area-number list.
        If txtPhone.fnGetWideRepNumberTF Then
            ShowMsg("대표번호 입력시 지역번호에서 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim strSendMessage As String = ""
            Dim blnAuthSendTF As Boolean = False
            Dim strPhoneNumber As String = txtPhone.fnGetNumber()

            '<유료 SMS>
            '-----------------------------------------------------------------------------
            'SMS 발송시 [인증 번호]를 삽입 코드 문구는 바이트 확인

            If RcUserLib.fnValidSpamNumber(strPhoneNumber) = -1 Then
                Dim strMessage = "스팸 신고된 발신번호(" & RcUserLib.fnFormatPhoneNumber(strPhoneNumber) & ")를 등록 시도하였습니다." & vbCrLf
                strMessage &= "▶솔루션: 엔트로FIT" & vbCrLf
                strMessage &= "▶사용자: " & VARS_LOGIN_USER_NAME & " (UserKey: " & VARS_LOGIN_USER_KEY & ")" & vbCrLf
                strMessage &= "▶아이디: " & VARS_LOGIN_USER_ID & vbCrLf
                strMessage &= "▶연락처: " & VARS_LOGIN_USER_MOBILE & vbCrLf

                Dim dicExtra As New Dictionary(Of String, String)()
                dicExtra.Add("msgType", "userinfo")
                dicExtra.Add("projectKey", CInt(31).ToString())
                dicExtra.Add("userKey", VARS.VARS_LOGIN_USER_KEY.ToString())
                dicExtra.Add("etcKey", "0")

                RcSms.fnPushSendAdmin("01000000001", "스팸", strMessage, dicExtra)

                ShowMsg("더콜(www.thecall.co.kr)에 스팸 번호로 등록된 발신번호는 등록할 수 없습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            '-1 : 차단된 번호
            ' 0 : 등록되지 않은 번호
            ' 1 : 이미 등록된 번호
            '-2 : 다른 아이디에 등록된 번호
            Dim intDupliChk As Integer = 0

            '만료 대기중일 경우는 등록모드가 아님
            If blnExpireModeTF = False Then
                ' The scalar result follows the codes listed above: -1 blocked, 0 free, 1 already
                ' registered, -2 registered on another account.
                intDupliChk = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_SENDERNUM_SELECT_DUPLICHECK", New SqlClient.SqlParameter() {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@SenderNumber", strPhoneNumber)
                }))
            End If

            ' Only 0 and -2 lead to sending a code; -2 continues only if the user answers Yes.
            If intDupliChk = 0 Or intDupliChk = -2 Then
                '-2의 경우는 알림 후 OK하면 진행 : 타계정에 존재시 직접 수정 불가하므로 등록 처리 방식을 따른다
                If intDupliChk = -2 Then
                    If ShowMsg("입력한 발신번호는 타계정에 등록된 번호입니다." & vbCrLf &
                                "등록을 진행하면 타계정의 발신번호는 자동 삭제처리가 됩니다. 계속하시겠습니까?" & vbCrLf &
                                "(중복 등록을 원하시면 고객센터로 문의하여 주세요.)",
                                            MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' 난수를 발생시켜서 SMS로 보냄
                strAuthNum = RcUserLib.fnGetRandomString(4, True)

                ' Branches on the displayed txtPhoneDiv text rather than strPhoneDiv, so the
                ' prefix-based choice made by update_info in expire mode takes effect.
                If txtPhoneDiv.Text.Equals("ARS") Then
                    If RcSms.fnSmsArs(strPhoneNumber, strAuthNum) Then
                        ShowMsg("입력한 전화로 수신된 안내 전화를 받고 인증번호를 정확히 입력하여 주세요.", vbInformation)
                        blnAuthSendTF = True
                    Else
                        ShowMsg("인증번호 전송에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", vbExclamation)
                    End If
                Else
                    strSendMessage = "[엔트로FIT] 인증번호 [" & strAuthNum & "]를 정확히 입력하여 주세요."

                    If RcSms.fnSmsSendAdmin(strPhoneNumber, strCustomerTel, strSendMessage, "", "발신번호등록", "", 0, "S") Then
                        ShowMsg("인증번호가 전송되었습니다. 확인 후에 정확히 입력하여 주세요." & vbCrLf & String.Format("(발신번호가 {0}입니다. 메시지가 수신되지 않을 경우 스팸 메시지함을 확인하여 주시기 바랍니다.)", strCustomerTel), vbInformation)
                        blnAuthSendTF = True
                    Else
                        ShowMsg("인증번호 전송에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", vbExclamation)
                    End If
                End If


                ' On a successful send the error count and the 180-second window are reset and the
                ' countdown starts. The phone box is then locked so the number saved later is the
                ' one that received the code.
                If blnAuthSendTF Then
                    intAuthErrorCnt = 0
                    intRemaindTime = 180
                    Timer_1000.Start()

                    txtPhone.Enabled = False
                    btnSendAuthNum.Enabled = False

                    txtPhone.fnSetNumber = strPhoneNumber

                    txtAuthNum.Text = ""
                    txtAuthNum.Focus()

                    ' OK becomes usable only now, and Enter is routed to it for entering the code.
                    btnOk.Enabled = True
                    Me.AcceptButton = btnOk
                End If
            Else
                If intDupliChk = -1 Then
                    ShowMsg("차단된 발신번호입니다. 다른 번호를 입력하여 주세요.", vbExclamation)
                Else
                    ShowMsg("이미 등록된 발신번호입니다. 다른 번호를 입력하여 주세요.", vbExclamation)
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the panel and all three buttons first, then returns False on the first failed rule.
    ''' btnOk_Click re-enables the controls in both outcomes. The number must be 8 to 12 digits, and
    ''' the name must be at least 3 characters.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        Me.pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        '------------------------------------------------------
        '폼체크
        '------------------------------------------------------
        If txtPhone.fnGetNumber().Length < 8 Then
            ShowMsg("발신번호를 정확히 입력하여 주세요.", vbExclamation)
            Return False
        ElseIf txtPhone.fnGetNumber().Length > 12 Then
            ShowMsg("발신번호를 정확히 입력하여 주세요.", vbExclamation)
            Return False
        Else
            '기존에 없는 번호이거나 유효기간 연장인 경우
            If intSenderKey = 0 Or blnExpireModeTF Then
                If strAuthNum.Length = 0 Then
                    ShowMsg("인증번호를 확인하여 주세요.", vbExclamation)
                    Return False
                Else
                    If strAuthNum <> txtAuthNum.Text Then
                        ' Each wrong entry counts toward the five-failure alert in btnOk_Click.
                        intAuthErrorCnt += 1
                        ShowMsg("인증번호를 정확히 입력하여 주세요.", vbExclamation)
                        Return False
                    End If
                End If
            End If

            If txtSenderName.Text.Length = 0 Then
                ShowMsg("발신번호 이름을 입력하여 주세요.", vbExclamation)
                Return False
            ElseIf txtSenderName.Text.Length < 3 Then
                ShowMsg("발신번호 이름은 3자 이상으로 입력하여 주세요.", vbExclamation)
                Return False
            End If

            ' Turning use off needs an explicit Yes; No cancels the save.
            If chkUseTF.Checked = False Then
                If ShowMsg("발신번호 미사용시 해당 발신번호로 등록된 자동 문자 메시지도 전송되지 않습니다." &
                           "계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            ' Fires on the fifth mismatch, because the count rises by one per failed check. The
            ' message is pushed to two admin numbers, and the cancel handler then stops the
            ' countdown.
            If intAuthErrorCnt = 5 Then
                Dim strMessage = "발신번호 등록시 인증번호 입력을 5회 실패하였습니다." & vbCrLf
                strMessage &= "▶솔루션: 엔트로FIT" & vbCrLf
                strMessage &= "▶사용자: " & VARS_LOGIN_USER_NAME & " (UserKey: " & VARS_LOGIN_USER_KEY & ")" & vbCrLf
                strMessage &= "▶아이디: " & VARS_LOGIN_USER_ID & vbCrLf
                strMessage &= "▶연락처: " & VARS_LOGIN_USER_MOBILE & vbCrLf

                Dim dicExtra As New Dictionary(Of String, String)()
                dicExtra.Add("msgType", "userinfo")
                dicExtra.Add("projectKey", CInt(31).ToString())
                dicExtra.Add("userKey", VARS.VARS_LOGIN_USER_KEY.ToString())
                dicExtra.Add("etcKey", "0")

                RcSms.fnPushSendAdmin("01000000001", "스팸의심", strMessage, dicExtra)
                RcSms.fnPushSendAdmin("01000000002", "스팸의심", strMessage, dicExtra)

                ShowMsg("유효한 발신번호를 입력하신 후 등록하여 주시기 바랍니다.", MsgBoxStyle.Critical)
                btnCancel.PerformClick()
            End If
        Else
            Try
                Me.Cursor = Cursors.WaitCursor

                ' One procedure serves insert, update and extension, chosen by SenderKey and
                ' ExpireModeTF; ValidCheckTF is always sent as False. A positive result is the
                ' record key, -1 means the registration limit was reached, and any other
                ' non-positive value is a generic failure.
                Dim intResultVal As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_SENDERNUM_INSERT", New SqlClient.SqlParameter() {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@SenderKey", intSenderKey),
                    New SqlClient.SqlParameter("@SenderName", txtSenderName.Text),
                    New SqlClient.SqlParameter("@SenderNumber", txtPhone.fnGetNumber()),
                    New SqlClient.SqlParameter("@AuthMethod", txtPhoneDiv.Text),
                    New SqlClient.SqlParameter("@ValidCheckTF", False),
                    New SqlClient.SqlParameter("@ExpireModeTF", blnExpireModeTF),
                    New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked)
                    }))

                '저장이 정상 처리되면
                If intResultVal > 0 Then
                    'SAVE 성공시 타이머 정지
                    Timer_1000.Stop()

                    ' Expire mode is tested before intSenderKey, so an extension is logged as an
                    ' extension even though its key is non-zero.
                    If blnExpireModeTF Then
                        fnAddWorking(WORK_UPDATE, "[설정] 발신번호 유효기간 연장(" & txtPhone.fnGetNumber & ")", 0)
                        ShowMsg("발신번호 유효기간이 연장되었습니다.", vbInformation)
                    ElseIf intSenderKey = 0 Then
                        fnAddWorking(WORK_INSERT, "[설정] 발신번호 등록(" & txtPhone.fnGetNumber & ")", 0)
                        ShowMsg("새로운 발신번호가 등록되었습니다.", vbInformation)
                    Else
                        fnAddWorking(WORK_UPDATE, "[설정] 발신번호 수정(" & txtPhone.fnGetNumber & ")", 0)
                        ShowMsg("발신번호 사용 여부가 변경되었습니다.", vbInformation)
                    End If
                    ' Stored so that fnGetSenderKey returns the saved key to the caller.
                    intSenderKey = intResultVal

                    ' Setting DialogResult closes a form shown with ShowDialog and reports OK to
                    ' the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    If intResultVal = -1 Then
                        ShowMsg("발신번호를 더이상 등록할 수 없습니다." _
                                & "추가 등록을 원할 경우 고객센터로 문의하여 주시기 바랍니다.", vbInformation)
                    Else
                        ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", vbExclamation)
                    End If
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
                ' Runs whether the save succeeded, failed or threw, undoing the disabling done in
                ' fnFormValidCheck.
                pnlMain.Enabled = True
                btnOk.Enabled = True
                btnCancel.Enabled = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        '타이머 종료
        Timer_1000.Stop()
    End Sub

    Private Sub txtPhone_GotFocus(sender As Object, e As EventArgs) Handles txtPhone.GotFocus
        ' While the phone box has focus, Enter requests a code; leaving it makes OK the default
        ' again.
        Me.AcceptButton = btnSendAuthNum
    End Sub

    Private Sub txtPhone_Leave(sender As Object, e As EventArgs) Handles txtPhone.Leave
        Me.AcceptButton = btnOk
    End Sub

    ''' <summary>
    ''' Each tick removes one second and shows the remainder as minutes and seconds. For example,
    ''' 179 gives Floor(179/60) = 2 and 179 Mod 60 = 59, shown as "02분 59초". At 0 the timer stops, a
    ''' timeout warning appears and the cancel handler runs.
    ''' </summary>
    Private Sub Timer_1000_Tick(sender As Object, e As EventArgs) Handles Timer_1000.Tick
        Try
            intRemaindTime -= 1
            txtRemainTime.fnSetText = "입력 제한 시간이 " & Math.Floor(intRemaindTime / 60).ToString.PadLeft(2, "0"c) & "분 " & (intRemaindTime Mod 60).ToString.PadLeft(2, "0"c) & "초 남았습니다."
            If intRemaindTime = 0 Then
                Timer_1000.Stop()
                ShowMsg("입력 가능한 시간을 초과하였습니다.", MsgBoxStyle.Exclamation)
                btnCancel.PerformClick()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
