' Loads the per-user configuration for the logged-in account into shared global state.
' sbLoginUserConfig first calls sbInitUserConfig to put every covered setting back to its default.
' It then runs helper initialisers and a fixed series of stored procedures keyed by
' VARS.VARS_LOGIN_USER_KEY, copying each result into the VARS, VARS_CID, VARS_KSNET, VARS_ATTEND
' and VARS_AUTOSMS globals. That key must be set before the call, and every query reads and
' replaces the single module-level table.
Imports System.Data.SqlClient

Module FUNC_LOGIN
    ''' <summary>
    ''' Shared scratch table. Each query below overwrites it, so it only ever holds the most recent
    ''' result set.
    ''' </summary>
    Dim dt As DataTable = New DataTable()
    ''' <summary>
    ''' Resets Kakao, caller-ID, card, recording, extra-field, point, attendance and auto-message
    ''' settings, so values from a previous login cannot leak into the next one. Some values are
    ''' never reset here: VAR_ONE_MONTH_CASE, VAR_KSNET_STATUS, the attend names, the 080 number and
    ''' each SMS slot's SendTime and SmsType. Those keep their last value when a later query returns
    ''' no row.
    ''' </summary>
    Public Sub sbInitUserConfig()
        '-------------------------------------------------------------------------------
        '카카오
        VARS.VARS_KAKAO_SENDER_KEY = ""

        VARS_CID.VAR_CID_UNREG_SMS_SEND_TF = False
        VARS_CID.VAR_CID_UNREG_SMS_NUMBER = ""
        VARS_CID.VAR_CID_UNREG_SMS_MESSAGE = ""
        '-------------------------------------------------------------------------------
        '신용카드

        VARS_KSNET.VAR_KSNET_VALID_TF = False
        VARS_KSNET.VAR_INNOPAY_MID = ""
        '-------------------------------------------------------------------------------
        '녹취

        VARS_CID.VAR_RECORD_STATUS = ""
        VARS_CID.VAR_RECORD_PROCESS = False
        VARS_CID.VAR_RECORD_PATH = ""
        '-------------------------------------------------------------------------------
        '기타사항

        VARS.VAR_ETC1_NAME = ""
        VARS.VAR_ETC2_NAME = ""

        ' Both point rates default to 10 and are replaced only when the extra-info query returns a
        ' row.
        VARS.VAR_POINT_CASH_PER = 10
        VARS.VAR_POINT_CREDIT_PER = 10

        VARS.VAR_ATTEND_END_MEMBER_TF = True
        '-------------------------------------------------------------------------------
        '자동문자

        VARS_AUTOSMS.PUSH_LOGIN_TF = -1
        VARS_AUTOSMS.PUSH_NEWMEM_TF = -1
        VARS_AUTOSMS.PUSH_PAYMENT_TF = -1
        VARS_AUTOSMS.PUSH_DELAY_TF = -1
        VARS_AUTOSMS.PUSH_NEWATTEND_TF = -1
        ' UBound gives the last index, so the loop clears every slot from 0 through the end of the
        ' array.
        For idx As Integer = 0 To UBound(VARS_AUTOSMS.SMS)
            VARS_AUTOSMS.SMS(idx).Sender = ""
            VARS_AUTOSMS.SMS(idx).SmsMessage = ""
            VARS_AUTOSMS.SMS(idx).UseTF = False
            VARS_AUTOSMS.SMS(idx).LmsTF = False
        Next
        '-------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' The order matters. Defaults are reset first, then the helper initialisers run, then the user
    ''' queries. The first Exception thrown anywhere skips every later step and is swallowed, so
    ''' settings loaded after that point keep their defaults.
    ''' </summary>
    Public Sub sbLoginUserConfig()

        Try
            sbInitUserConfig()
            DBCONN.initServerInfo()
            VARS_FTP.initFtpInfo()
            VARS.initFcmInfo()
            ' The auto-white procedure call that follows is run only for its effect; its returned
            ' table is discarded.
            VARS_COMBO.fnInitDataSet()

            '중복 등록차단
            DBCONN.fnGetExecProcSelect(0, "CS_USER_UPDATE_AUTO_WHITE",
                                        New SqlParameter() {
                                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                        )
            '-------------------------------------------------------------------------------

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KAKAO_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )

            ' If several rows come back, each one overwrites the sender key, so the last row wins.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    VARS.VARS_KAKAO_SENDER_KEY = row("SenderKey").ToString()
                Next
            End If
            '-------------------------------------------------------------------------------
            '신용카드 결제사
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KSCAT_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    VARS_KSNET.VAR_KSNET_STATUS = CStr(row("KsCatStatus"))

                    ' Only status "K" copies the KSCAT setting into the valid flag; any other
                    ' status leaves it False from the reset.
                    If VARS_KSNET.VAR_KSNET_STATUS = "K" Then
                        VARS_KSNET.VAR_KSNET_VALID_TF = My.Settings.CONFIG_KSCAT_USE_TF
                    End If
                Next
            End If

            'PG 신용카드
            dt = DBCONN.fnGetExecProcSelect(2, "CO_PG..CS_MERCHANT_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@ProjectKey", 31),
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )

            ' This query goes to connection index 2 and a cross-database procedure name, not index
            ' 0.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    If row("MerchantStatus").ToString().Equals("COM") Then
                        VARS_KSNET.VAR_INNOPAY_MID = row("mid").ToString()

                        ' The valid flag can also be enabled by the payment-gateway path. For
                        ' example, with KsCatStatus "X" but a merchant in status "COM", the flag
                        ' still takes the KSCAT setting's value.
                        VARS_KSNET.VAR_KSNET_VALID_TF = My.Settings.CONFIG_KSCAT_USE_TF
                    End If
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_CID_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Each row overwrites these three values, so the last row returned decides the
                    ' unregistered-caller SMS settings.
                    VARS_CID.VAR_CID_UNREG_SMS_SEND_TF = CBool(row("UnRegSmsSendTF"))
                    VARS_CID.VAR_CID_UNREG_SMS_NUMBER = row("UnRegSmsNumber").ToString()
                    VARS_CID.VAR_CID_UNREG_SMS_MESSAGE = row("UnRegSmsMessage").ToString()

                Next
            End If
            '-------------------------------------------------------------------------------
            'RecordOn 실행중.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RECORDON_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    VARS_CID.VAR_RECORD_STATUS = CStr(row("RecordOnStatus"))
                    VARS_CID.VAR_RECORD_PATH = CStr(row("RecordOnPath"))
                    ' The flag is cleared for every row and only set again when a live recorder
                    ' process is found below.
                    VARS_CID.VAR_RECORD_PROCESS = False
                    If VARS_CID.VAR_RECORD_STATUS = "A" Then
                        Try
                            Dim proc = "RecordOn"
                            ' GetProcessesByName returns an empty array when nothing matches, and
                            ' UBound of an empty array is -1, so this test means at least one
                            ' process exists.
                            If UBound(Diagnostics.Process.GetProcessesByName(proc)) >= 0 Then
                                For Each oneProc As Process In Diagnostics.Process.GetProcessesByName(proc)
                                    ' A process counts only if it is still running and has a main
                                    ' window. A background instance with a zero window handle
                                    ' leaves the flag False.
                                    If oneProc.HasExited = False AndAlso oneProc.MainWindowHandle <> IntPtr.Zero Then
                                        VARS_CID.VAR_RECORD_PROCESS = True
                                        Exit For
                                    End If
                                Next
                            End If

                        Catch ex As Exception

                        End Try
                    End If
                Next
            Else
                ' With no recording row, all three recording values are cleared explicitly.
                VARS_CID.VAR_RECORD_STATUS = ""
                VARS_CID.VAR_RECORD_PATH = ""
                VARS_CID.VAR_RECORD_PROCESS = False
            End If
            '-------------------------------------------------------------------------------
            '기타사항을 불러온다...
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ETCINFO_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    VARS.VAR_ETC1_NAME = row("Etc1Name").ToString()
                    VARS.VAR_ETC2_NAME = row("Etc2Name").ToString()

                    VARS.VAR_POINT_CASH_PER = CInt(row("CashPerPoint"))
                    VARS.VAR_POINT_CREDIT_PER = CInt(row("CreditPerPoint"))

                    ' This value is not reset by sbInitUserConfig, so with no row it keeps
                    ' whatever the previous login loaded.
                    VARS.VAR_ONE_MONTH_CASE = CInt(row("OneMonthCase"))

                    VARS.VAR_ATTEND_END_MEMBER_TF = CBool(row("AttendEndMemberTF"))
                Next
            End If
            '출입 명칭: the labels frmConfigAttend saves, kept as the defaults when left empty.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ATTEND_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            ' No row-count check is needed because For Each over an empty table does nothing. A
            ' blank label from the database never replaces the current name.
            For Each row As DataRow In dt.Rows
                If row("AttendInName").ToString.Length > 0 Then VARS_ATTEND.VARS_ATTEND_IN_NAME = row("AttendInName").ToString
                If row("AttendOutName").ToString.Length > 0 Then VARS_ATTEND.VARS_ATTEND_OUT_NAME = row("AttendOutName").ToString
            Next
            '-------------------------------------------------------------------------------
            'AUTO 자동 푸쉬
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOPUSH_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    VARS_AUTOSMS.PUSH_LOGIN_TF = CInt(row("PushLoginTF"))
                    VARS_AUTOSMS.PUSH_NEWMEM_TF = CInt(row("PushNewMemTF"))
                    VARS_AUTOSMS.PUSH_PAYMENT_TF = CInt(row("PushPaymentTF"))
                    VARS_AUTOSMS.PUSH_NEWATTEND_TF = CInt(row("PushNewAttendTF"))
                    VARS_AUTOSMS.PUSH_DELAY_TF = CInt(row("PushDelayTF"))
                Next
            End If
            '-------------------------------------------------------------------------------
            'AUTO 자동 문자
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOSMS_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            ' SmsType is used directly as the array index. For example, a row with SmsType 2 fills
            ' SMS(2). A type outside 0 to UBound(SMS) throws, which ends the whole load before the
            ' 080 number and status update run.
            Dim i As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    i = CInt(row("SmsType"))

                    VARS_AUTOSMS.SMS(i).Sender = row("Sender").ToString()
                    VARS_AUTOSMS.SMS(i).SendTime = CInt(row("SendTime"))
                    VARS_AUTOSMS.SMS(i).SmsMessage = row("SmsMessage").ToString()
                    ' SmsType is stored back on the slot so the entry carries its own type. Slots
                    ' with no matching row keep the cleared values from sbInitUserConfig.
                    VARS_AUTOSMS.SMS(i).SmsType = i
                    VARS_AUTOSMS.SMS(i).UseTF = CBool(row("UseTF"))
                    VARS_AUTOSMS.SMS(i).LmsTF = CBool(row("LmsTF"))
                Next
            End If
            '-------------------------------------------------------------------------------
            '080

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SERVERSET_SELECT",
                                            New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                            )
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' The 080 number is not reset at login, so with no row it keeps its previous
                    ' value. After this, the status-update procedure runs for every member of the
                    ' user; its returned table is assigned to dt but never read.
                    VARS.VARS_ARS_080_NUMBER = CStr(row("Ars080Number"))
                Next
            End If

            '------------------------------------------------------------------------------
            '로그인시 상태정리
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_UPDATE_STATUS_ALL",
                                           New SqlParameter() {
                                           New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)}
                                           )

        Catch ex As Exception

        End Try

    End Sub


End Module
