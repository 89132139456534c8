Imports System.Data.SqlClient
Imports System.IO

Module FUNC_COMMON

    ''' <summary> 알림 소리 </summary>
    Public Sub fnPlayNotifyAlarm()
        ' The sound file is looked up under an mp3 folder beside the executable; when it is
        ' missing, the system exclamation plays instead.
        Dim strFileName As String = String.Format("{0}\mp3\notify.mp3", Application.StartupPath)
        If File.Exists(strFileName) Then
            Try
                Call New RiverControl.RcSound().fnPlayEffect(strFileName)
            Catch ex As Exception
                ' If the player throws, the error is reported and the system exclamation plays, so
                ' a notification is never silent.
                fnErrorReport("FUNC_COMMON:fnPlayNotifyAlarm", ex)
                Media.SystemSounds.Exclamation.Play()
            End Try
        Else
            Media.SystemSounds.Exclamation.Play()
        End If
    End Sub

    ''' <summary> 이벤트 마케팅 정보 수신 동의 확인 및 알림 </summary>
    Public Sub fnSetEventSmsEmailAgree()
        Try
            Dim dt As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_USER_ETCINFO_SELECT",
                                                  New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
                                                  )
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Only members who have not agreed are asked, and only once SmsEventDate is
                    ' more than a month old. A null in either column throws here and goes to the
                    ' catch below.
                    If Not dr.Item("SmsEventTF") Then
                        If CDate(dr.Item("SmsEventDate")) < Now.AddMonths(-1) Then
                            Dim frm = New RiverControl.frmEventMsgRcvInfo("엔트로FIT", "메시지", My.Resources.galnozo_icon)
                            ' Any result other than OK, including closing the dialog, is recorded
                            ' as a refusal.
                            If frm.ShowDialog = DialogResult.OK Then
                                sbSetEventSmsUpdate(True)
                            Else
                                sbSetEventSmsUpdate(False)
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_SMS:fnGetSmsMoney", ex)
        End Try
    End Sub

    ''' <summary> 이벤트 마케팅 수신 동의/거부 처리 </summary>
    Public Sub sbSetEventSmsUpdate(ByVal blnSmsEventTF As Boolean)
        Try
            DBCONN.fnGetExecProcSelect(0, "CS_USER_ETCINFO_UPDATE_EVENTSMS",
                                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                        New SqlParameter("@SmsEventTF", blnSmsEventTF)
                                        )
            ' The work log entry is written only after the update call returns without throwing.
            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 광고성 메시지 수신 " & IIf(blnSmsEventTF, "동의", "거부"), 0)
        Catch ex As Exception
            fnErrorReport("FUNC_SMS:sbSetEventSmsUpdate", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 에러 리포팅
    ''' </summary>
    ''' <param name="strSender">에러 위치</param>
    ''' <param name="ex">에러 정보</param>
    Public Sub fnErrorReport(ByVal strSender As String, ByVal ex As Exception)
        fnErrorReport(strSender, ex, "")
    End Sub

    ''' <summary>
    ''' 에러 리포트 확인용 메모 추가
    ''' </summary>
    ''' <param name="strSender">에러 위치</param>
    ''' <param name="ex">에러 정보</param>
    ''' <param name="strMemo">추가정보</param>
    Public Sub fnErrorReport(ByVal strSender As String, ByVal ex As Exception, ByVal strMemo As String)
        Dim strMsg As String = ex.Message
        ' Network, timeout and GDI+ failures are not reported. Each is matched in both Korean and
        ' English because the message text follows the system language. Every other exception is
        ' reported with the login user name and the product version.
        If Not (InStr(strMsg, "일반 네트워크 오류가 발생했습니다") > 0 Or
                InStr(strMsg, "General network error") > 0 Or
                InStr(strMsg, "Timeout expired") > 0 Or
                InStr(strMsg, "작업 시간을 초과") > 0 Or
                InStr(strMsg, "제한 시간이 만료되었습니다") > 0 Or
                InStr(strMsg, "SQL Server에 연결을 설정") > 0 Or
                InStr(strMsg, "The operation has timed-out") > 0 Or
                InStr(strMsg, "provider: TCP Provider, error: 0") > 0 Or
                InStr(strMsg, "ORA-12170: TNS:") > 0 Or
                InStr(strMsg, "provider: TCP 공급자, error: 0") > 0 Or
                InStr(strMsg, "A generic error occurred in GDI+") > 0 Or
                InStr(strMsg, "GDI+에서 일반 오류가 발생했습니다") > 0) Then
            RiverControl.RcReport.fnErrorReport(
                False, VARS.VARS_LOGIN_USER_NAME, "엔트로FIT",
                Application.ProductVersion.ToString(), strSender,
                strMsg, ex.StackTrace, strMemo)
        End If
    End Sub

    ''' <summary>
    ''' 등록/환불 가능 시간 인지, 확인
    ''' </summary>
    ''' <returns></returns>
    Public Function fnCheckingCurrentTime() As Boolean
        Return True
    End Function


#Region "Calendar"

    ''' <summary>
    ''' 하루 주기 확인
    ''' </summary>
    ''' <param name="TargetDate">반복 확인 날짜</param>
    ''' <param name="StartDate">시작일 (기준일)</param>
    ''' <param name="EndDate">종료일 (기준일)</param>
    ''' <param name="LimitDate">종료일 포함 여부</param>
    ''' <param name="Value1">주기</param>
    ''' <returns></returns>
    Public Function ReturnDailySchedule(TargetDate As Date, StartDate As Date, EndDate As Date, LimitDate As Boolean, Value1 As Integer) As Boolean
        ' A TargetDate before StartDate never matches.
        If TargetDate < StartDate Then Return False
        ' When LimitDate is True, EndDate is ignored and the schedule has no end. When it is
        ' False, EndDate itself still matches.
        If LimitDate = False AndAlso TargetDate > EndDate Then Return False

        ' Value1 is the day interval and must not be zero, because Mod by zero throws. Example:
        ' start 1 March with Value1 3 matches 1, 4 and 7 March.
        If DateDiff(DateInterval.Day, StartDate, TargetDate) Mod Value1 = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 주간 주기 확인
    ''' </summary>
    ''' <param name="TargetDate">반복 확인 날짜</param>
    ''' <param name="StartDate">시작일 (기준일)</param>
    ''' <param name="EndDate">종료일 (기준일)</param>
    ''' <param name="LimitDate">종료일 포함 여부</param>
    ''' <param name="Value1">주기</param>
    ''' <returns></returns>
    Public Function ReturnWeekSchedule(TargetDate As Date, StartDate As Date, EndDate As Date, LimitDate As Boolean, Value1 As Integer) As Boolean
        If TargetDate < StartDate Then Return False
        If LimitDate = False AndAlso TargetDate > EndDate Then Return False

        ' Value1 is a zero-based week of the month: 0 matches days 1-7 and 1 matches days 8-14.
        If ReturnWeek(TargetDate) = Value1 + 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' 월간 날짜 주기 확인
    ''' </summary>
    ''' <param name="TargetDate">반복 확인 날짜</param>
    ''' <param name="StartDate">시작일 (기준일)</param>
    ''' <param name="EndDate">종료일 (기준일)</param>
    ''' <param name="LimitDate">종료일 포함 여부</param>
    ''' <param name="Value1">주기</param>
    ''' <param name="Value2">월</param>
    ''' <returns></returns>
    Public Function ReturnMonthScheduleDay(TargetDate As Date, StartDate As Date, EndDate As Date, LimitDate As Boolean, Value1 As Integer, Value2 As Integer) As Boolean
        If TargetDate < StartDate Then Return False
        If LimitDate = False AndAlso TargetDate > EndDate Then Return False

        ' DateDiff by Month counts calendar months only, so a start of 31 January with Value1 2
        ' and Value2 15 matches 15 March. A Value2 past a month's last day never matches in that
        ' month.
        If DateDiff(DateInterval.Month, StartDate, TargetDate) Mod Value1 = 0 AndAlso TargetDate.Day = Value2 Then Return True Else Return False
    End Function


    ''' <summary>
    ''' 해당 월에서 몇 주차 인지 계산
    ''' </summary>
    ''' <param name="TargetDate">주차 확인일</param>
    ''' <returns></returns>
    Public Function ReturnWeek(TargetDate As Date) As Integer
        '해당월에서 주차 확인
        If TargetDate.Day > 7 Then
            ' Weeks are fixed seven-day blocks counted from the 1st, not calendar weeks: day 8
            ' gives 2 and day 29 gives 5.
            Return Math.Ceiling(TargetDate.Day / 7)
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' 나이 계산: blnKoreanAge = True 이면 한국 나이(연도만 필요), 아니면 만 나이(연월일 필요).
    ''' 필요한 값이 0 이하이면 "" 를 반환한다.
    ''' </summary>
    Public Function fnCalcAge(year As Object, month As Object, day As Object, Optional blnKoreanAge As Boolean = False) As String
        Dim intYear As Integer = CInt(year), intMonth As Integer = CInt(month), intDay As Integer = CInt(day)
        If blnKoreanAge Then
            If intYear <= 0 Then Return ""
            Return (Today.Year - intYear + 1).ToString
        End If

        If intYear <= 0 Or intMonth <= 0 Or intDay <= 0 Then Return ""
        Dim intAge As Integer = Today.Year - intYear
        ' 올해 생일이 아직 지나지 않았으면 한 살을 뺀다.
        If Today.Month < intMonth Or (Today.Month = intMonth And Today.Day < intDay) Then intAge -= 1
        Return intAge.ToString
    End Function


#End Region

End Module
