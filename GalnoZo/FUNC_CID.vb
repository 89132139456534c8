' Records caller-ID events in the database and keeps the current call's state in shared module
' variables. fnPhoneInsert logs a number through CS_MEMBER_CALL_INSERT and stores the returned
' call and member keys in the VAR_CID_ globals. fnPhoneStart marks when the call was answered, and
' fnPhoneUpdate then closes that stored call as timed or missed and clears the state, so the three
' run in that order for one call. fnPhoneInsertSms logs a text message through the same procedure
' without touching the call state.
Imports System.Data.SqlClient
Module FUNC_CID
    Public Sub fnCidLogin(strCidLoginResult As String)
        Try
            ' Sends the current user, the upper-cased device kind and ID from settings, and the
            ' login result string exactly as passed in.
            Dim rtnVal As Integer = CInt(fnGetExecProcScalar(0, "CS_USER_CID_UPDATE_LOGIN", {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                New SqlParameter("@CidDiv", My.Settings.CONFIG_CID_USEDIV.ToUpper),
                                                                New SqlParameter("@CidId", My.Settings.CONFIG_CID_ID),
                                                                New SqlParameter("@CidLoginDate", strCidLoginResult)}))
        Catch ex As Exception
            fnErrorReport("FUNC_CID:fnCidLogin", ex)
        End Try
    End Sub

    Public Function fnPhoneInsert(strPhoneNumber As String, strRcvTelNumber As String, ReceiveTF As Boolean, Optional intMemberKey As Integer = 0) As Integer
        Dim rtnVal As Integer = 0
        Dim dt As New DataTable
        Try
            ' Dashes are stripped only for the database; the caller's original text is what goes
            ' into VAR_CID_NUMBER and into the SMS checks below.
            dt = fnGetExecProcSelect(0, "CS_MEMBER_CALL_INSERT", {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                  New SqlParameter("@MemberKey", intMemberKey),
                                                                  New SqlParameter("@ReceiveTF", ReceiveTF),
                                                                  New SqlParameter("@PhoneNumber", strPhoneNumber.Replace("-", "")),
                                                                  New SqlParameter("@RcvTelNumber", strRcvTelNumber.Replace("-", "")),
                                                                  New SqlParameter("@RcvUserName", VARS_LOGIN_USER_NAME)})
            If dt.Rows.Count > 0 Then
                ' Each returned row overwrites the shared call state and the return value, so with
                ' several rows the last one wins; with no rows or an exception the result stays 0.
                For Each dr As DataRow In dt.Rows
                    VAR_CID_NUMBER = strPhoneNumber
                    VAR_CID_RECEIVE_TF = ReceiveTF
                    VAR_CID_CALL_KEY = CInt(dr("CallKey"))
                    VAR_CID_MEMBER_KEY = CInt(dr("MemberKey"))
                    rtnVal = CInt(dr("MemberKey"))

                    ' The auto SMS goes out only when the procedure flags this as the number's
                    ' first call and the unregistered-number SMS option is on.
                    If CInt(dr("FirstCall")) = 1 Then '첫번째 전화 //2회이후 전화 SMS 미발송
                        If VAR_CID_UNREG_SMS_SEND_TF = True Then '미등록번호 SMS 발송여부


                            ' The length test guards Substring and skips short numbers; e.g.
                            ' "02-1234-5678" passes it but its prefix "02-" matches no case, so
                            ' nothing is sent, while "010-1234-5678" matches "010".
                            If strPhoneNumber.Length > 6 Then '번호길이체크
                                Select Case strPhoneNumber.Substring(0, 3) '앞번호3자리 체크
                                    Case "010", "011", "016", "017", "018", "019", "070"
                                        ' Queues the configured unregistered-number message with a
                                        ' send time ten minutes from now.
                                        fnSmsSend(strPhoneNumber, VAR_CID_UNREG_SMS_NUMBER, VAR_CID_UNREG_SMS_MESSAGE, 0, "", Now.AddMinutes(10), "")
                                End Select
                            End If


                        End If
                    End If
                Next

            End If
        Catch ex As Exception
            fnErrorReport("FUNC_CID:fnPhoneInsert", ex)
        End Try

        Return rtnVal
    End Function

    Public Function fnPhoneInsertSms(strPhoneNumber As String, strRcvTelNumber As String, strMsg As String) As Integer
        Dim rtnVal As Integer = 0
        Dim dt As New DataTable
        Try
            ' Flags the row as SMS and stores the message as its memo; the result is the last
            ' row's CallKey, not a member key.
            dt = fnGetExecProcSelect(0, "CS_MEMBER_CALL_INSERT", {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                  New SqlParameter("@SmsTF", True),
                                                                  New SqlParameter("@PhoneNumber", strPhoneNumber.Replace("-", "")),
                                                                  New SqlParameter("@RcvTelNumber", strRcvTelNumber.Replace("-", "")),
                                                                  New SqlParameter("@CallEtcMemo", strMsg)})
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    rtnVal = CInt(dr("CallKey"))
                Next

            End If
        Catch ex As Exception
            fnErrorReport("FUNC_CID:fnPhoneInsertSms", ex)
        End Try

        Return rtnVal
    End Function

    Public Sub fnPhoneStart()
        ' Only the first call after a reset records the time, so repeated answer events keep the
        ' original start.
        If VAR_CID_START_CALL_TF = False Then
            VAR_CID_START_CALL_TF = True
            VAR_CID_START_TIME = Now()
        End If
    End Sub

    Public Function fnPhoneUpdate(strPhoneNumber As String) As Integer
        Dim rtnVal As Integer = 0
        Dim dt As New DataTable
        Dim DateDiffSecond As Integer
        Try
            If VAR_CID_START_CALL_TF = True Then
                ' Whole seconds from fnPhoneStart to now, e.g. started 10:00:00 and ended 10:02:05
                ' gives 125.
                DateDiffSecond = CInt(DateDiff(DateInterval.Second, VAR_CID_START_TIME, Now()))
                dt = fnGetExecProcSelect(0, "CS_MEMBER_CALL_UPDATE_TIME", {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                         New SqlParameter("@CallKey", VAR_CID_CALL_KEY),
                                                                         New SqlParameter("@CallTimeMinute", DateDiffSecond)})
            Else
                ' No answer was recorded since the insert, so the call under VAR_CID_CALL_KEY is
                ' marked missed.
                dt = fnGetExecProcSelect(0, "CS_MEMBER_CALL_UPDATE_MISS", {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                           New SqlParameter("@CallKey", VAR_CID_CALL_KEY)})
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_CID:fnPhoneUpdate", ex)
        Finally
            ' Cleared even after an error so the next call starts fresh and fnPhoneStart can
            ' record a new time.
            VAR_CID_CALL_KEY = 0
            VAR_CID_NUMBER = ""
            VAR_CID_RECEIVE_TF = False
            VAR_CID_START_CALL_TF = False
        End Try

        Return rtnVal
    End Function
End Module
