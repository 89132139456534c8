Imports System.Data.SqlClient
Imports System.Text

Module FUNC_SMS

    ''' <summary>
    ''' Marks the logged-in user's advertising-message record on the core server. The scalar result
    ''' is ignored and any failure is only reported, so callers cannot tell whether the update
    ''' happened.
    ''' </summary>
    Public Sub fnUpdateAdverMsg()
        Try
            Call fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_UPDATE_ADVERMSG",
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnUpdateAdverMsg", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any returned row has advertising messages enabled, a send count above 0
    ''' and a last send date later than exactly one year before now. For example, a last send 200
    ''' days ago with count 2 qualifies, while one 400 days ago does not. No rows, or an error
    ''' before any row qualifies, give False.
    ''' </summary>
    Public Function fnGetAdverMsgDate() As Boolean
        Dim blnAdverTF As Boolean = False

        Try
            Dim dtbAdver As DataTable =
                fnGetExecProcSelect(ProjectDiv.CoreServer, "CS_USER_MANAGE_SELECT",
                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            If dtbAdver.Rows.Count > 0 Then
                For Each dtb As DataRow In dtbAdver.Rows
                    ' VB And evaluates all three conversions on every row, so a DBNull in any of
                    ' these columns throws even when the flag is False. The Catch then reports it,
                    ' and the result keeps whatever earlier rows set.
                    If CBool(dtb("AdverMsgTF")) And CInt(dtb("AdverMsgSendCount")) > 0 _
                          And CDate(dtb("AdverMsgLastSendDate")) > Now.AddYears(-1) Then
                        blnAdverTF = True
                    End If
                Next
            End If

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnGetAdverMsgDate", ex)
        End Try

        Return blnAdverTF
    End Function

    ''' <summary>
    ''' Records a message the caller treats as phishing for the current user, and the procedure
    ''' returns that user's running count. At 3 or more, unless the session is whitelisted, the
    ''' account is auto-blocked on the core server and an admin push carrying the user's name, key,
    ''' ID and mobile goes to two fixed recipients. This repeats on every later call while the count
    ''' stays at or above 3.
    ''' </summary>
    Public Sub fnUpdateFishingMsg(strMessage As String)
        Try
            ' The scalar is converted implicitly to Integer, so a Nothing result becomes 0 and
            ' never triggers the block.
            Dim intFishingCount As Integer = fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_UPDATE_FISHINGMSG",
                                                                 New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                 New SqlParameter("@FishingMsgText", strMessage))
            If intFishingCount >= 3 AndAlso Not VARS_LOGIN_WHITE_TF Then
                Call fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_UPDATE_AUTO_BLOCK",
                                         New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

                Dim strAutoBlockMsg As String
                strAutoBlockMsg = "보이스피싱으로 보이는 메시지가 3회 전송되어 자동 차단되었습니다." & vbCrLf
                strAutoBlockMsg += "▶솔루션: 엔트로FIT" & vbCrLf
                strAutoBlockMsg += "▶사용자: " & VARS_LOGIN_USER_NAME & " (UserKey: " & VARS_LOGIN_USER_KEY & ")" & vbCrLf
                strAutoBlockMsg += "▶아이디: " & VARS_LOGIN_USER_ID & vbCrLf
                strAutoBlockMsg += "▶연락처: " & VARS_LOGIN_USER_MOBILE & vbCrLf

                Call RiverControl.RcSms.fnPushSendAdmin("01000001111", "보이스피싱 의심", strAutoBlockMsg, Nothing)
                Call RiverControl.RcSms.fnPushSendAdmin("01000002222", "보이스피싱 의심", strAutoBlockMsg, Nothing)
            End If

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnUpdateFishingMsg", ex)
        End Try
    End Sub

    ''' <summary>
    ''' These three sends go through DBCONN like every other call, so they reach the data service
    ''' when no SQL server is configured. A call that brings back nothing counts as failed (-4).
    ''' </summary>
    Public Function fnSmsSendAuto(MemberKey As Integer, SmsType As Integer,
                                  MacroDate As String, MacroTime As String, MacroPrice As String, MacroProduct As String) As Boolean
        ' Queues an automatic message of the given type for one member, passing the date, time,
        ' price and product macro values. True means only that the call did not throw, since the
        ' procedure's scalar is discarded.
        Dim blnTF As Boolean = False

        Try
            Call fnGetExecProcScalar(SV_MAIN, "CS_SMS_SEND_AUTO",
                                     New SqlParameter("@UserKey", SqlDbType.Int) With {.Value = VARS_LOGIN_USER_KEY},
                                     New SqlParameter("@MemberKey", SqlDbType.Int) With {.Value = MemberKey},
                                     New SqlParameter("@SmsType", SqlDbType.VarChar) With {.Value = SmsType},
                                     New SqlParameter("@MacroDate", SqlDbType.VarChar) With {.Value = MacroDate},
                                     New SqlParameter("@MacroTime", SqlDbType.VarChar) With {.Value = MacroTime},
                                     New SqlParameter("@MacroPrice", SqlDbType.VarChar) With {.Value = MacroPrice},
                                     New SqlParameter("@MacroProduct", SqlDbType.VarChar) With {.Value = MacroProduct})
            blnTF = True

        Catch ex As Exception
            blnTF = False
            Call fnErrorReport("FUNC_SMS:fnSmsSend", ex)
        End Try

        Return blnTF
    End Function

    ''' <summary>
    ''' Sends one SMS or MMS and returns the procedure's integer result. It returns -3 for a phone
    ''' shorter than 6 characters and -4 when the call returns Nothing or throws.
    ''' </summary>
    Public Function fnSmsSend(Phone As String, Sender As String, Message As String,
                              MemberKey As Integer, MsgDiv As String,
                              SendDate As Date, MmsFile As String) As Integer
        ' The length checks and the byte count run outside the Try, so a Nothing phone, message or
        ' MmsFile throws to the caller, and a short phone returns before any database work.
        If Phone.Length < 6 Then Return -3

        Dim intResult As Integer = 0
        Dim strSendDiv As String = "S"
        ' Message size is measured in bytes of Encoding.Default, not in characters: 80 bytes or
        ' fewer sends as type "S", anything longer as "M". With a code page that uses two bytes
        ' per Hangul character, 40 Hangul characters give 80 bytes and stay "S", while 41 give 82
        ' and become "M". Any attached MMS file forces "M" regardless of length.
        Dim intByteCount As Integer = Encoding.Default.GetByteCount(Message)
        If intByteCount <= 80 Then strSendDiv = "S" Else strSendDiv = "M"
        If MmsFile.Length > 0 Then strSendDiv = "M"

        Try
            Dim objResult As Object = fnGetExecProcScalar(SV_MAIN, "CS_SMS_SEND",
                                     New SqlParameter("@UserKey", SqlDbType.Int) With {.Value = VARS_LOGIN_USER_KEY},
                                     New SqlParameter("@Phone", SqlDbType.VarChar) With {.Value = Phone},
                                     New SqlParameter("@Sender", SqlDbType.VarChar) With {.Value = Sender},
                                     New SqlParameter("@Message", SqlDbType.VarChar) With {.Value = Message},
                                     New SqlParameter("@SendDiv", SqlDbType.VarChar) With {.Value = strSendDiv},
                                     New SqlParameter("@SendDate", SqlDbType.DateTime) With {.Value = SendDate},
                                     New SqlParameter("@MemberKey", SqlDbType.Int) With {.Value = MemberKey},
                                     New SqlParameter("@MsgDiv", SqlDbType.VarChar) With {.Value = MsgDiv},
                                     New SqlParameter("@MmsFile", SqlDbType.VarChar) With {.Value = MmsFile})
            ' A DBNull or non-numeric scalar fails the implicit Integer conversion, and the Catch
            ' turns that into -4 as well.
            If objResult Is Nothing Then intResult = -4 Else intResult = objResult
        Catch ex As Exception
            intResult = -4
            Call fnErrorReport("FUNC_SMS:fnSmsSend", ex)
        End Try

        Return intResult
    End Function

    ''' <summary>
    ''' Has the same contract as fnSmsSend, -3 for a short phone and -4 for no result or an
    ''' exception, but for the talk channel. There is no S/M split, and the button name, button URL,
    ''' template code and advertising flag are passed to the procedure as given.
    ''' </summary>
    Public Function fnTalkSend(Phone As String, Sender As String, Message As String,
                              MemberKey As Integer, MsgDiv As String,
                              SendDate As Date, ButtonName As String, ButtonUrl As String,
                              TempCode As String, AdverTF As Boolean) As Integer
        If Phone.Length < 6 Then Return -3

        Dim intResult As Integer = 0

        Try
            Dim objResult As Object = fnGetExecProcScalar(SV_MAIN, "CS_TALK_SEND",
                                     New SqlParameter("@UserKey", SqlDbType.Int) With {.Value = VARS_LOGIN_USER_KEY},
                                     New SqlParameter("@Phone", SqlDbType.VarChar) With {.Value = Phone},
                                     New SqlParameter("@Sender", SqlDbType.VarChar) With {.Value = Sender},
                                     New SqlParameter("@Message", SqlDbType.VarChar) With {.Value = Message},
                                     New SqlParameter("@SendDate", SqlDbType.DateTime) With {.Value = SendDate},
                                     New SqlParameter("@MsgDiv", SqlDbType.VarChar) With {.Value = MsgDiv},
                                     New SqlParameter("@MemberKey", SqlDbType.Int) With {.Value = MemberKey},
                                     New SqlParameter("@ButtonName", SqlDbType.VarChar) With {.Value = ButtonName},
                                     New SqlParameter("@ButtonUrl", SqlDbType.VarChar) With {.Value = ButtonUrl},
                                     New SqlParameter("@TempCode", SqlDbType.VarChar) With {.Value = TempCode},
                                     New SqlParameter("@AdverTF", SqlDbType.Bit) With {.Value = AdverTF})
            If objResult Is Nothing Then intResult = -4 Else intResult = objResult
        Catch ex As Exception
            intResult = -4

            Call fnErrorReport("FUNC_SMS:fnSmsSend", ex)
        End Try

        Return intResult
    End Function

    ''' <summary>
    ''' Asks the spam-keyword procedure about a message and returns "" when nothing matched. A row
    ''' with SpamCnt above 0 or SpamCombiCnt above 1 gives the voice-phishing label; otherwise
    ''' StockCnt above 0 gives the stock-investment label. Each row overwrites the label with the
    ''' one it matches, so the last matching row wins, and a row matching neither keeps the earlier
    ''' label.
    ''' </summary>
    Public Function fnCheckSmsSpamKeyword(strMessage As String) As String
        Dim strSpamType As String = ""

        Try
            Dim dtbSpamCheck As DataTable = fnGetExecProcSelect(ProjectDiv.CalrofenService, "CO_CALROFEN..CS_SPAM_KEYWORD_CHECK",
                                                                New SqlParameter("@Message", strMessage))
            If dtbSpamCheck.Rows.Count > 0 Then
                For Each dtbMsg As DataRow In dtbSpamCheck.Rows
                    ' For example, SpamCnt 0, SpamCombiCnt 1 and StockCnt 2 give the stock label,
                    ' while SpamCombiCnt 2 alone already gives the phishing label. These
                    ' comparisons are late-bound on the row's Object values.
                    If dtbMsg("SpamCnt") > 0 Or dtbMsg("SpamCombiCnt") > 1 Then
                        strSpamType = "보이스피싱"

                    ElseIf dtbMsg("StockCnt") > 0 Then
                        strSpamType = "주식투자"
                    End If
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnCheckSmsSpamKeyword", ex)
        End Try

        Return strSpamType
    End Function

    ''' <summary>
    ''' Stores a suspected spam message on the CalrofenService connection together with this
    ''' project's key, the current user, the message type, the sender and the recipient count.
    ''' Failures are only reported.
    ''' </summary>
    Public Sub fnSpamSupposedMsgAdd(strMsgDiv As String, strMessage As String, strSender As String, intRcvCount As Integer)
        Try
            Call fnGetExecProcScalar(ProjectDiv.CalrofenService, "CO_CALROFEN..CS_SPAM_MESSAGE_INSERT",
                                     New SqlParameter("@ProjectKey", ProjectDiv.GalnoZo),
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlParameter("@MsgDiv", strMsgDiv),
                                     New SqlParameter("@MsgText", strMessage),
                                     New SqlParameter("@Sender", strSender),
                                     New SqlParameter("@RcvCount", intRcvCount))
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnSpamSupposedMsgAdd", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fake-prevention flag for a sender number, and omitting the second argument sets it
    ''' to False. Only the number is sent, with no user key, to identify what is updated.
    ''' </summary>
    Public Sub fnSenderFakePreventUpdate(strSenderNum As String, Optional blnFakePreventTF As Boolean = False)
        Try
            Call fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_SENDERNUM_UPDATE_FAKE",
                                     New SqlParameter("@SenderNumber", strSenderNum),
                                     New SqlParameter("@FakePreventTF", blnFakePreventTF))
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS_NEW:fnSenderFakePreventUpdate", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a send request in order, stops at the first failure and shows its message box. No
    ''' members checked gives -1, an empty message gives -2, fnCheckingCurrentTime returning False
    ''' gives -4, and a reservation time earlier than now gives -6. A result of 0 means every check
    ''' passed, and the reservation time is compared only when reservation is on.
    ''' </summary>
    Public Function fnCheckSmsValidate(intMemberCount As Integer, strMessage As String, chkReserveTF As Boolean, dtpReserveDate As Date) As Integer
        If intMemberCount = 0 Then FUNC_MSGBOX.ShowMsg("전송 대상 회원을 체크하여 주세요.", MsgBoxStyle.Exclamation) : Return -1
        If strMessage.Length = 0 Then FUNC_MSGBOX.ShowMsg("전송할 메시지를 입력하여 주세요.", MsgBoxStyle.Exclamation) : Return -2

        If Not fnCheckingCurrentTime() Then
            FUNC_MSGBOX.ShowMsg("현재 컴퓨터의 설정 시간이 서버 시간과 차이가 많아서 SMS를 발송할 수 없습니다.", MsgBoxStyle.Exclamation)
            Return -4
        End If

        If chkReserveTF Then
            If dtpReserveDate < Now Then
                FUNC_MSGBOX.ShowMsg("SMS 전송 예약은 과거 일시를 지정할 수 없습니다.", MsgBoxStyle.Exclamation)
                Return -6
            End If
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Walks the user through buying SMS credit. It returns True only when a manual bank-transfer
    ''' request is accepted or an online payment is confirmed; every other path, including cancelled
    ''' dialogs and the bank account view, ends with False.
    ''' </summary>
    Public Function sbSmsPayReq(Optional intPayPrice As Integer = 0, Optional strUserName As String = "") As Boolean
        Dim blnTF As Boolean = False

        Try
            ' Real-name authentication is required first. fnAuthRealName is run for the logged-in
            ' user and the session flag it sets is checked again, so a failed or cancelled
            ' authentication stops the purchase here.
            If Not VARS_LOGIN_NAME_AUTH_TF Then
                Call fnAuthRealName(0, "")
                If Not VARS_LOGIN_NAME_AUTH_TF Then
                    Call FUNC_MSGBOX.ShowMsg("본인 인증을 먼저 완료하여 주세요.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If

            Dim blnManual As Boolean = False
            Dim blnChgPrice As Boolean = False

            ' A price supplied by the caller skips the amount dialog, marks the flow as manual and
            ' always sets blnChgPrice for step 3. A price chosen in the dialog sets blnChgPrice
            ' only when it is above 100000, so 150000 sets it and 100000 does not.
            If intPayPrice > 0 Then
                blnManual = True
                blnChgPrice = True
            End If

            'SMS 결제 금액 입력
            If intPayPrice = 0 Then
                Dim frmStep1 As frmSmsPayStep1 = New frmSmsPayStep1
                ' Cancelling the amount dialog leaves the price at 0, which skips all later steps.
                If frmStep1.ShowDialog() = DialogResult.OK Then
                    intPayPrice = frmStep1.fnGetPayPrice()
                    If intPayPrice > 100000 Then blnChgPrice = True
                End If
            End If

            'SMS 결제 정보 입력
            If intPayPrice > 0 Then
                Dim frmStep2 As frmSmsPayStep2 = New frmSmsPayStep2(strUserName)
                If frmStep2.ShowDialog() = DialogResult.OK Then
                    Dim frmStep3 As frmSmsPayStep3 = New frmSmsPayStep3(frmStep2.fnGetUserName(), frmStep2.fnGetUserMobile(), frmStep2.fnGetUserEmail(), "sms",
                                                                        "메시지", intPayPrice, blnChgPrice)
                    If frmStep3.ShowDialog() = DialogResult.OK Then
                        ' For bank transfer, a manual flow files a deposit-confirmation request
                        ' through RcSms using the step 2 name as depositor. A flow started from
                        ' the amount dialog only shows the bank account view, and its result is
                        ' not checked.
                        If frmStep3.fnGetPayMethod() = "무통장" Then
                            If blnManual Then
                                Dim blnResult As Boolean = RiverControl.RcSms.fnSmsBankingReq(ProjectDiv.GalnoZo, "엔트로FIT", VARS_LOGIN_USER_KEY, VARS_LOGIN_USER_NAME, VARS_LOGIN_USER_MOBILE,
                                                                                              frmStep2.fnGetUserName(), intPayPrice, "")
                                If blnResult Then
                                    Call FUNC_MSGBOX.ShowMsg("입금 확인 요청이 완료되었습니다." & vbCrLf & "확인 후 즉시 처리를 하도록 하겠습니다. 감사합니다.", MsgBoxStyle.Information)
                                    Return True
                                Else
                                    Call FUNC_MSGBOX.ShowMsg("입금 확인 요청을 할 수 없습니다. 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
                                End If
                            Else
                                Dim frmBank As RiverControl.frmCalroFenBankView =
                                    New RiverControl.frmCalroFenBankView(frmStep2.fnGetUserName(), intPayPrice, My.Resources.galnozo_icon)
                                Call frmBank.ShowDialog()
                            End If
                        Else
                            Dim frmRes As frmSmsPayResult = New frmSmsPayResult(frmStep3.fnGetPayKey(), frmStep2.fnGetUserName(), frmStep2.fnGetUserMobile(), "메시지",
                                                                                intPayPrice, frmStep3.fnGetPayReqUrl())

                            ' After the payment result dialog closes, the step 3 pay key is looked
                            ' up, and a positive scalar means the payment completed. An exception
                            ' in this lookup is swallowed without a report, and the function falls
                            ' through to False.
                            Call frmRes.ShowDialog()

                            'SMS 결제 확인
                            Try
                                Dim intPayCompleteTF As Integer =
                                    fnGetExecProcScalar(ProjectDiv.CalrofenService, "CO_CALROFEN..CS_PAY_SELECT_PAYCHECK",
                                                        New SqlParameter("@ProjectKey", ProjectDiv.GalnoZo),
                                                        New SqlParameter("@PayKey", frmStep3.fnGetPayKey()))
                                If intPayCompleteTF > 0 Then
                                    Call FUNC_MSGBOX.ShowMsg("결제가 완료되었습니다. 감사합니다.", MsgBoxStyle.Information)
                                    Return True
                                Else
                                    Call FUNC_MSGBOX.ShowMsg("결제 처리가 되지 않았습니다.", MsgBoxStyle.Information)
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:sbSmsPayReq", ex)
        End Try

        Return blnTF
    End Function

    ''' <summary>
    ''' Returns SmsMoney from the last row returned for the current user, or 0 when there are no
    ''' rows or the query fails.
    ''' </summary>
    Public Function fnGetSmsMoney() As Integer
        Dim intMoney As Integer = 0

        Try
            Dim dtbUser As DataTable =
                fnGetExecProcSelect(ProjectDiv.CoreServer, "CS_USER_SELECT",
                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            If dtbUser.Rows.Count > 0 Then
                For Each dtb As DataRow In dtbUser.Rows
                    intMoney = CInt(dtb("SmsMoney"))
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:fnGetSmsMoney", ex)
        End Try

        Return intMoney
    End Function

    ''' <summary>
    ''' Returns BlockTF from the last row for the current user and login key, or False when there
    ''' are no rows or an error occurs. Each blocked row also writes a WORK_RUN entry to the work
    ''' log with member key 0.
    ''' </summary>
    Public Function fnGetServiceBlock() As Boolean
        Dim blnBlockTF As Boolean = False

        Try
            Dim dtbBlock As DataTable =
                fnGetExecProcSelect(ProjectDiv.CoreServer, "CS_USER_SELECT_BLOCK",
                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                    New SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY))

            If dtbBlock.Rows.Count > 0 Then
                For Each dtb As DataRow In dtbBlock.Rows
                    blnBlockTF = CBool(dtb("BlockTF"))
                    If blnBlockTF Then FUNC_WORKLOG.fnAddWorking(WORK_RUN, "시스템 접속 오류 발생", 0)
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:fnGetServiceBlock", ex)
        End Try

        Return blnBlockTF
    End Function

    ''' <summary>
    ''' Returns the last row's LimitDate formatted by RcUserLib.fnFormatDate, or "" when there is no
    ''' row or the read or conversion fails.
    ''' </summary>
    Public Function fnGetLimitDate() As String
        Dim strLimitDate As String = ""

        Try
            Dim dtbUser As DataTable =
                fnGetExecProcSelect(ProjectDiv.CoreServer, "CS_USER_SELECT_LIMITDATE",
                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            If dtbUser.Rows.Count > 0 Then
                For Each dtb As DataRow In dtbUser.Rows
                    strLimitDate = RiverControl.RcUserLib.fnFormatDate(CDate(dtb("LimitDate")))
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:fnGetLimitDate", ex)
        End Try

        Return strLimitDate
    End Function

    ''' <summary>
    ''' Runs real-name authentication for a user and returns True when the core server afterwards
    ''' reports NameAuthTF for that key. With the default key 0 it targets the logged-in user, which
    ''' is allowed only when VARS_LOGIN_LOGINUSER_KEY is 0; any other value shows a message and
    ''' returns False.
    ''' </summary>
    Public Function fnAuthRealName(Optional intUserKey As Integer = 0, Optional strUserId As String = "") As Boolean
        Dim blnNameAuth As Boolean = False
        If intUserKey = 0 Then
            If VARS_LOGIN_LOGINUSER_KEY <> 0 Then
                Call FUNC_MSGBOX.ShowMsg("관리자로 로그인 후 본인 인증을 받을 수 있습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
            intUserKey = VARS_LOGIN_USER_KEY
            strUserId = VARS_LOGIN_USER_ID
        End If

        Try
            Dim strAuthUrl As String = ""
            Dim strEncStr As String = ""
            Dim strHashKey As String = ""
            ' The hash ties the request to the key and ID. The query string carrying the key and
            ' hash is then AES-encrypted into the URL that is handed to the waiting dialog.
            strHashKey = RiverControl.RcUserLib.fnGetMD5("VF" & intUserKey & strUserId & "5801")
            strEncStr = RiverControl.RcUserLib.fnGetEncryptAES("ProgramDiv=VF&UserKey=" & intUserKey & "&hash=" & strHashKey, "csid")
            strAuthUrl = "https://auth.example/auth/?q=" & strEncStr

            Dim frmWait As RiverControl.frmNameAuthWaiting =
                New RiverControl.frmNameAuthWaiting(My.Resources.galnozo_icon_16, ConnectionStringMain,
                                                    "PJ_VitaminFIT", "CS_USER_NAMEAUTH_SELECT", intUserKey, strAuthUrl)

            ' The waiting dialog blocks until it closes, and only then is the authentication
            ' result read back, so the check below sees whatever completed while the dialog was
            ' open.
            Call frmWait.ShowDialog()

            Try
                Dim dtbUser As DataTable =
                    fnGetExecProcSelect(ProjectDiv.CoreServer, "CS_USER_NAMEAUTH_SELECT",
                                        New SqlParameter("@UserKey", intUserKey))

                If dtbUser.Rows.Count > 0 Then
                    For Each dtb As DataRow In dtbUser.Rows
                        ' Any row with NameAuthTF sets the session-wide flag, whichever key was
                        ' checked, and a False result never clears a flag that is already set.
                        If CBool(dtb("NameAuthTF")) Then
                            VARS_LOGIN_NAME_AUTH_TF = True
                            blnNameAuth = True
                        End If
                    Next
                End If
            Catch ex As Exception
                Call fnErrorReport("FUNC_SMS:sbAuthRealName", ex)
            End Try

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:sbAuthRealName", ex)
        End Try

        Return blnNameAuth
    End Function

    ''' <summary>
    ''' Deletes the logged-in user's real-name authentication, which is allowed only when
    ''' VARS_LOGIN_LOGINUSER_KEY is 0. It returns True only when the scalar is exactly 1, so a
    ''' Nothing result (converted to 0) or any other count gives False. VARS_LOGIN_NAME_AUTH_TF is
    ''' left unchanged.
    ''' </summary>
    Public Function fnAuthRealNameRemove() As Boolean
        Dim blnNameRemove As Boolean = False

        If VARS_LOGIN_LOGINUSER_KEY <> 0 Then
            Call FUNC_MSGBOX.ShowMsg("관리자로 로그인 후 본인 인증을 삭제할 수 있습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try
            Dim intResult As Integer =
                DBCONN.fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_NAMEAUTH_DELETE",
                                           New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            If intResult = 1 Then blnNameRemove = True

        Catch ex As Exception
            Call fnErrorReport("FUNC_SMS:fnAuthRealNameRemove", ex)
        End Try

        Return blnNameRemove
    End Function

End Module
