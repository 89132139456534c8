' Queues push notifications, SMS, talk and VMS messages by passing parameters to stored procedures
' through RcDbConn. It also calls an ARS voice-auth endpoint over HTTP and records
' deposit-confirmation requests. Each push, SMS, talk and VMS sender first rejects numbers shorter
' than six characters. The SMS, talk-admin, VMS and banking methods build their parameters on a
' throwaway SqlCommand and detach them before the call. Exceptions inside the Try blocks are
' reported through RcReport and turned into a return value; fnSmsBankingReq follows a successful
' insert with a push through fnPushSendAdmin.
Imports System.Data.SqlClient
Imports System.Net

Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Public Class RcSms

#Region "fnPushSendAdmin - Admin APP PUSH"
    ''' <summary>
    ''' Admin APP PUSH 보내기
    ''' </summary>
    ''' <param name="strPhoneNumber">수신번호</param>
    ''' <param name="strMsgTitle">상단 타이틀</param>
    ''' <param name="strMsgBody">메시지내용</param>
    ''' <returns></returns>
    Public Shared Function fnPushSendAdmin(strPhoneNumber As String, strMsgTitle As String, strMsgBody As String, Optional data As Dictionary(Of String, String) = Nothing) As String
        ' Returns OK when the insert procedure's scalar is positive and Db Insert Error otherwise.
        ' Numbers under six characters give Not Valid Number, and an empty string means an
        ' exception was reported. strPhoneNumber must not be Nothing, because its Length is read
        ' outside the Try.
        Dim strResult As String = ""
        Dim bPhoneOk As Boolean = True

        '입력오류 체크
        If (strPhoneNumber.Length < 6) Then bPhoneOk = False


        If bPhoneOk = True Then
            Try
                Dim strJsonData = ""
                ' Extra data is sent as a JSON object of the dictionary's keys and values. Without
                ' it, PushData is an empty string.
                If data IsNot Nothing Then strJsonData = JsonConvert.SerializeObject(data)

                Dim intResult As Integer = RcDbConn.fnGetExecProcScalarMsg("CO_NOTIFY..CS_PUSH_INSERT",
                                                                       {New SqlParameter("@UserMobile", strPhoneNumber),
                                                                        New SqlParameter("@PushTitle", strMsgTitle),
                                                                        New SqlParameter("@PushMessage", strMsgBody),
                                                                        New SqlParameter("@PushData", strJsonData),
                                                                        New SqlParameter("@SendTF", True)
                                                                       })

                If intResult > 0 Then
                    strResult = "OK"
                Else
                    strResult = "Db Insert Error"
                End If

            Catch ex As Exception
                ' After an exception strResult stays empty, which callers can tell apart from both
                ' error strings.
                RcReport.fnErrorReportMyself("RcSms:fnPushSendAdmin", ex, "DB")
            Finally
            End Try
        Else
            strResult = "Not Valid Number"
        End If

        Return strResult
    End Function
#End Region

#Region "fnTalkSendAuth - 카카오톡 전송"
    Public Shared Function fnTalkSendAuth(ByVal strPhoneNumber As String, strSenderNumber As String, strAuthNum As String, strUserName As String, intUserKey As Integer) As Integer
        ' Without a project key, the send is filed under project 0.
        Return fnTalkSendAuth(strPhoneNumber, strSenderNumber, strAuthNum, strUserName, intUserKey, 0)
    End Function
    Public Shared Function fnTalkSendAuth(ByVal strPhoneNumber As String, strSenderNumber As String, strAuthNum As String, strUserName As String, intUserKey As Integer, intProjectKey As Integer) As Integer
        ' Returns the procedure's scalar unchanged, -2 when the number is shorter than six
        ' characters and -99 when the call throws. Callers can therefore tell validation and
        ' database failures apart from procedure results.
        Dim intResult As Integer = 0
        Dim bPhoneOk As Boolean = True

        '입력오류 체크
        If (strPhoneNumber.Length < 6) Then bPhoneOk = False


        If bPhoneOk = True Then
            Try
                intResult = RcDbConn.fnGetExecProcScalarMsg("CO_SMS..SP_TALK_SEND_AUTH",
                                                        {New SqlParameter("@Phone", strPhoneNumber),
                                                         New SqlParameter("@Sender", strSenderNumber),
                                                         New SqlParameter("@AuthNum", strAuthNum),
                                                         New SqlParameter("@UserName", strUserName),
                                                         New SqlParameter("@UserKey", intUserKey),
                                                         New SqlParameter("@ProjectKey", intProjectKey)
                                                        })

            Catch ex As Exception
                RcReport.fnErrorReportMyself("RcSms:fnTalkSendAuth", ex, "DB")
                intResult = -99
            Finally
            End Try
        Else
            intResult = -2
        End If

        Return intResult
    End Function
#End Region

#Region "fnSmsSendAdmin - SMS 보내기 - Admin"
    Public Shared Function fnSmsSendAdmin(strPhoneNumber As String, strSenderNumber As String, strMessage As String, dtSendDate As String, strMsgMemo As String, strUserName As String, intUserKey As Integer, Optional strSendDiv As String = "S") As Boolean
        ' True only means the procedure call did not throw; its scalar is ignored. strSendDiv
        ' defaults to S and is passed through as SendDiv.
        Dim bResult As Boolean = False
        Dim bPhoneOk As Boolean = True

        '입력오류 체크
        If (strPhoneNumber.Length < 6) Then bPhoneOk = False

        ' The command only gathers the parameters; RcDbConn runs it on the SQL server or, when none is
        ' configured, through the data service.
        Dim cmd As New SqlCommand

        If bPhoneOk = True Then
            Try
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "CO_SMS..SP_TRAN_SEND"

                With cmd.Parameters
                    .Clear()
                    .Add("@Phone", SqlDbType.VarChar).Value = strPhoneNumber
                    .Add("@Sender", SqlDbType.VarChar).Value = strSenderNumber
                    .Add("@Message", SqlDbType.VarChar).Value = strMessage
                    ' SendDate is added only for a non-empty value that parses. Otherwise the
                    ' parameter is left out altogether rather than sent as null.
                    If dtSendDate.Length > 0 Then
                        If IsDate(dtSendDate) Then
                            .Add("@SendDate", SqlDbType.DateTime).Value = CDate(dtSendDate)
                        End If
                    End If
                    ' ProgramCode is the same fixed value for every message sent from here.
                    .Add("@ProgramCode", SqlDbType.VarChar).Value = "CISSOID"
                    .Add("@MsgMemo", SqlDbType.VarChar).Value = strMsgMemo
                    .Add("@UserName", SqlDbType.VarChar).Value = strUserName
                    .Add("@UserKey", SqlDbType.Int).Value = intUserKey
                    .Add("@SendDiv", SqlDbType.VarChar).Value = strSendDiv
                    .Add("@MmsFile", SqlDbType.VarChar).Value = ""
                End With

                ' An SqlParameter can belong to only one SqlParameterCollection. The parameters
                ' are therefore copied out and the collection cleared before RcDbConn attaches
                ' them to the command it runs.
                Dim pa As SqlParameter() = cmd.Parameters.Cast(Of SqlParameter).ToArray()
                cmd.Parameters.Clear()
                RcDbConn.fnGetExecProcScalarMsg(cmd.CommandText, pa)

                bResult = True

            Catch ex As Exception
                bResult = False

                RcReport.fnErrorReportMyself("RcSms:fnSmsSendAdmin", ex, "")
            Finally
            End Try
        Else
            bResult = False
        End If

        Return bResult
    End Function
#End Region

#Region "fnTalkSendAdmin - 카카오톡 API 전송 - Admin"
    Public Shared Function fnTalkSendAdmin(strPhoneNumber As String, strSenderNumber As String, strTempCode As String, strMessage As String, dtSendDate As String) As Boolean
        ' The overloads fill in project key 0 and then an empty button name and URL, all ending in
        ' the full version.
        Return fnTalkSendAdmin(0, strPhoneNumber, strSenderNumber, strTempCode, strMessage, dtSendDate)
    End Function

    Public Shared Function fnTalkSendAdmin(intProjectKey As Integer, strPhoneNumber As String, strSenderNumber As String, strTempCode As String, strMessage As String, dtSendDate As String) As Boolean
        Return fnTalkSendAdmin(intProjectKey, strPhoneNumber, strSenderNumber, strTempCode, strMessage, dtSendDate, "", "")
    End Function

    Public Shared Function fnTalkSendAdmin(intProjectKey As Integer, strPhoneNumber As String, strSenderNumber As String, strTempCode As String, strMessage As String, dtSendDate As String, strButtonName As String, strButtonUrl As String) As Boolean
        ' Follows the same pattern as fnSmsSendAdmin. Short numbers give False without a call,
        ' True means the procedure ran without throwing, and SendDate is passed only when it
        ' parses.
        Dim bResult As Boolean = False
        Dim bPhoneOk As Boolean = True

        '입력오류 체크
        If (strPhoneNumber.Length < 6) Then bPhoneOk = False

        Dim cmd As New SqlCommand

        If bPhoneOk = True Then
            Try
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "CO_SMS..SP_TALK_SEND_ADMIN"

                With cmd.Parameters
                    .Clear()
                    .Add("@ProjectKey", SqlDbType.Int).Value = intProjectKey
                    .Add("@TempCode", SqlDbType.VarChar).Value = strTempCode
                    .Add("@Phone", SqlDbType.VarChar).Value = strPhoneNumber
                    .Add("@Message", SqlDbType.VarChar).Value = strMessage
                    .Add("@Sender", SqlDbType.VarChar).Value = strSenderNumber
                    .Add("@ButtonName", SqlDbType.VarChar).Value = strButtonName
                    .Add("@ButtonUrl", SqlDbType.VarChar).Value = strButtonUrl
                    If dtSendDate.Length > 0 Then
                        If IsDate(dtSendDate) Then
                            .Add("@SendDate", SqlDbType.DateTime).Value = CDate(dtSendDate)
                        End If
                    End If
                End With

                Dim pa As SqlParameter() = cmd.Parameters.Cast(Of SqlParameter).ToArray()
                cmd.Parameters.Clear()
                RcDbConn.fnGetExecProcScalarMsg(cmd.CommandText, pa)

                bResult = True

            Catch ex As Exception
                bResult = False

                RcReport.fnErrorReportMyself("RcSms:fnTalkSendAdmin", ex, "")
            Finally
            End Try
        Else
            bResult = False
        End If

        Return bResult
    End Function
#End Region

#Region "fnVmsSendAdmin - VMS 보내기 - Admin"
    Public Shared Function fnVmsSendAdmin(strPhoneNumber As String, strSenderNumber As String, strMessage As String, dtSendDate As String, strMsgMemo As String, strUserName As String, intUserKey As Integer) As Boolean
        ' Follows the same flow as fnSmsSendAdmin against SP_VMS_SEND, with the same validation,
        ' optional SendDate and True-when-no-exception result, but sends no SendDiv or MmsFile.
        Dim bResult As Boolean = False
        Dim bPhoneOk As Boolean = True

        '입력오류 체크
        If (strPhoneNumber.Length < 6) Then bPhoneOk = False

        Dim cmd As New SqlCommand

        If bPhoneOk = True Then
            Try
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "CO_SMS..SP_VMS_SEND"

                With cmd.Parameters
                    .Clear()
                    .Add("@Phone", SqlDbType.VarChar).Value = strPhoneNumber
                    .Add("@Sender", SqlDbType.VarChar).Value = strSenderNumber
                    .Add("@Message", SqlDbType.VarChar).Value = strMessage
                    If dtSendDate.Length > 0 Then
                        If IsDate(dtSendDate) Then
                            .Add("@SendDate", SqlDbType.DateTime).Value = CDate(dtSendDate)
                        End If
                    End If
                    .Add("@ProgramCode", SqlDbType.VarChar).Value = "CISSOID"
                    .Add("@MsgMemo", SqlDbType.VarChar).Value = strMsgMemo
                    .Add("@UserName", SqlDbType.VarChar).Value = strUserName
                    .Add("@UserKey", SqlDbType.Int).Value = intUserKey
                End With

                Dim pa As SqlParameter() = cmd.Parameters.Cast(Of SqlParameter).ToArray()
                cmd.Parameters.Clear()
                RcDbConn.fnGetExecProcScalarMsg(cmd.CommandText, pa)

                bResult = True

            Catch ex As Exception
                bResult = False

                RcReport.fnErrorReportMyself("RcSms:fnSmsSendAdmin", ex, "")
            Finally
            End Try
        Else
            bResult = False
        End If

        Return bResult
    End Function
#End Region

#Region "fnSmsArs - 음성인증 ARS 호출"
    Public Shared Function fnSmsArs(strPhoneNumber As String, strAuthNum As String) As Boolean
        ' Sends a GET to the ARS endpoint with escaped query values and returns True only when the
        ' reply contains FWD_OK. InStr counts from 1 and gives 0 when the marker is absent. A
        ' network error leaves False, and the phone number is not length-checked here.
        Dim bResult As Boolean = False

        Try
            Dim wc As WebClient = New WebClient()
            Dim strResult = wc.DownloadString("http://sms-gateway.example/Service/ARS/ArsRequest.aspx?AuthPhone=" & Uri.EscapeDataString(strPhoneNumber) & "&AuthNum=" & Uri.EscapeDataString(strAuthNum))

            If InStr(strResult, "FWD_OK") > 0 Then
                bResult = True
            End If


        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcSms:fnSmsSendAdmin", ex, "")
        End Try

        Return bResult
    End Function
#End Region

#Region "fnSmsErrorResult - SMS 전송결과 에러코드 표시"
    ''' <summary>
    ''' SMS 전송결과 에러코드 표시
    ''' </summary>
    ''' <param name="strResult"></param>
    ''' <returns></returns>
    Public Shared Function fnSmsErrorResult(strResult As String) As String
        ' Returns the given code unchanged; no mapping is applied.
        Return strResult
    End Function
#End Region

#Region "fnTalkErrorResult - TALK 전송결과 에러코드 표시"
    ''' <summary>
    ''' Talk 전송결과 에러코드 표시
    ''' </summary>
    ''' <param name="strResult"></param>
    ''' <returns></returns>
    Public Shared Function fnTalkErrorResult(strResult As String) As String

        ' Passes the result through unchanged.
        Return strResult
    End Function
#End Region

#Region "fnSmsBankingReq - SMS 입금확인 요청"
    Public Shared Function fnSmsBankingReq(intProjectKey As Integer, strProjectTitle As String, intUserKey As Integer, strUserName As String, strUserMobile As String, strBankingName As String, intBankingPrice As Integer, strBankingDate As String) As Boolean
        ' Returns True only when the insert procedure's scalar, converted with CInt, is positive.
        ' A scalar that cannot be converted makes CInt throw, which is reported and gives False.
        Dim bResult As Boolean = False

        Dim cmd As New SqlCommand

        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "CO_CALROFEN..CS_BANKING_REQ_INSERT"

            With cmd.Parameters
                .Clear()
                .Add("@ProjectKey", SqlDbType.Int).Value = intProjectKey
                .Add("@UserKey", SqlDbType.Int).Value = intUserKey
                .Add("@UserName", SqlDbType.VarChar).Value = strUserName
                .Add("@UserMobile", SqlDbType.VarChar).Value = strUserMobile
                .Add("@BankingName", SqlDbType.VarChar).Value = strBankingName
                .Add("@BankingPrice", SqlDbType.Int).Value = intBankingPrice
                .Add("@BankingDate", SqlDbType.VarChar).Value = strBankingDate
            End With

            Dim pa As SqlParameter() = cmd.Parameters.Cast(Of SqlParameter).ToArray()
            cmd.Parameters.Clear()

            Dim iResult As Integer = CInt(RcDbConn.fnGetExecProcScalarZensatec(cmd.CommandText, pa))
            If iResult > 0 Then
                bResult = True

                Dim strMessage As String = ""
                ' The push body has four lines, each ending in CrLf: the requester, the depositor,
                ' the amount formatted by RcUserLib.fnFormatComma with a won suffix, and the
                ' deposit date.
                strMessage &= strUserName & "님의 입금 확인 요청" & ControlChars.CrLf
                strMessage &= "▶입금자: " & strBankingName & ControlChars.CrLf
                strMessage &= "▶금액: " & RcUserLib.fnFormatComma(intBankingPrice) & "원" & ControlChars.CrLf
                strMessage &= "▶일자: " & strBankingDate & ControlChars.CrLf

                '푸시 보내기
                Dim objData As New Dictionary(Of String, String)()
                ' These keys travel as JSON in PushData, and etcKey is always 0 for this message
                ' type.
                objData.Add("msgType", "reqbanking")
                objData.Add("projectKey", intProjectKey.ToString)
                objData.Add("userKey", intUserKey.ToString)
                objData.Add("etcKey", "0")
                ' The push goes to a fixed recipient number and its result is ignored, so a failed
                ' push still leaves bResult True.
                fnPushSendAdmin("01000001234", strProjectTitle & " 입금확인", strMessage, objData)

            End If

        Catch ex As Exception
            bResult = False
            RcReport.fnErrorReportMyself("RcSms:fnSmsBankingReq", ex, "")
        Finally
        End Try

        Return bResult
    End Function
#End Region

End Class
