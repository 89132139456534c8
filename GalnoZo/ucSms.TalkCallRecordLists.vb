' Fills three list views and their status bars: message delivery history from an SMS stored
' procedure, call history from a call stored procedure, and call recordings found as .wav files in
' a dated folder. Each refresh follows the same steps. It sets a wait cursor and loads rows, then
' suspends list drawing and clears the list and status bar. It adds one colour-coded item per row
' while counting categories and reporting percentage progress through BackgroundWorker1, and
' finally writes the counts to the status bar. Query results go into the shared dt table, and
' UpdateList_MemberMatch loads dtMember, which the recording list searches when member matching is
' checked, so it has to run first.
Imports RiverControl
Imports System.Data.SqlClient
Imports System.IO
Imports RiverSchedule
Imports Newtonsoft.Json

Partial Public Class ucSms
    Inherits GalnoZo.uc00UserControl

    '시간 - 문자는 days 알림톡은 time
    '전송건
    '성공건
    '실패건

    Private Sub UpdateList_TALK()
        ' Builds the talk message list, one item per row from SP_TALK_SEL, each marked as
        ' reserved, in progress, success or failure, with totals per state. Any exception goes to
        ' the common error report, and the Finally block still resumes drawing and restores the
        ' cursor.
        Try
            Me.Cursor = Cursors.WaitCursor

            ' @SendDate always carries the year and month of the picker's start date as yyyyMM.
            ' @SendDay is that date's day of the month only when the day view option is checked,
            ' otherwise 0. For a start date on the 15th, the day view sends 15 and the month view
            ' sends 0 with the same yyyyMM.
            dt = DBCONN.fnGetExecProcSelect(Connect_Type.MS_SMS, "CO_SMS..SP_TALK_SEL", {New SqlParameter("@ProgramCode", "GalnoZo"),
                                                                     New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                     New SqlParameter("@MemberKey", 0),
                                                                     New SqlParameter("@SendDay", IIf(rsTalkShowDivTF.Checked, CDate(dtpTalkDate.fnGetStartDate).Day, 0)),
                                                                     New SqlParameter("@SendDate", CDate(dtpTalkDate.fnGetStartDate).ToString("yyyyMM")),
                                                                     New SqlParameter("@Keyword", txtTalkKeyword.Text),
                                                                     New SqlParameter("@SendingViewTF", chkTalkSendingViewTF.Checked)
                                                                    })

            ' Drawing is suspended so the many Add calls don't each repaint; EndUpdate in Finally
            ' balances it even if a row throws.
            lvSmsTalkList.BeginUpdate()
            lvSmsTalkList.Items.Clear()
            statusTalk.fnClear()

            ' bolReserve is set again for every row at the SendDate check, so its value never
            ' carries over from the previous row.
            Dim bolReserve As Boolean = False
            Dim intReserve As Integer = 0
            Dim intSuccess As Integer = 0
            Dim intFail As Integer = 0
            Dim intSending As Integer = 0
            Dim rowIdx As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows


                    rowIdx += 1
                    ' Progress is the share of rows handled so far, rounded down: row 3 of 8 gives
                    ' Floor(37.5) = 37, and the last row gives 100.
                    BackgroundWorker1.ReportProgress(Math.Floor(rowIdx / dt.Rows.Count * 100))

                    Dim lvwItem As ListViewItem = lvSmsTalkList.Items.Add("", 0)
                    lvwItem.UseItemStyleForSubItems = False
                    ' The whole DataRow is kept on the item's Tag inside an RcCode, so handlers
                    ' can get the source columns back from a selected item.
                    lvwItem.Tag = New RcCode("", dr)

                    ' A send time later than now marks a reservation; its first column reads 예약
                    ' and the status column later shows the scheduled date instead of a result.
                    If CDate(dr("SendDate")) > Now() Then
                        bolReserve = True
                        lvwItem.Text = "예약"
                    Else
                        bolReserve = False
                        ' Day view shows only the time, since every row shares one day; month view
                        ' adds the day as dd일 HH:mm.
                        If rsTalkShowDivTF.Checked Then
                            lvwItem.Text = RcUserLib.fnFormatTime(dr("SendDate"))
                        Else
                            lvwItem.Text = RcUserLib.fnFormatDateTime(dr("SendDate"), "dd일 HH:mm")
                        End If
                    End If


                    ' A MemberKey of -1 marks a non-member: the name gets the (비회원) suffix and is
                    ' drawn in light grey. Other rows with an empty name show (모름) in grey.
                    If dr("MemberKey").ToString = "-1" Then
                        lvwItem.SubItems.Add(dr("MemberName").ToString & "(비회원)").ForeColor = IIf(dr("MemberKey") = -1, Color.LightGray, Color.Black)
                    Else

                        If dr("MemberName").ToString.Length = 0 Then
                            lvwItem.SubItems.Add("(모름)").ForeColor = Color.LightGray
                        Else
                            lvwItem.SubItems.Add(dr("MemberName").ToString)
                        End If

                    End If

                    lvwItem.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Phone").ToString))

                    ' Only codes 1008 and 1009 get a type label, blue for 알림톡 and green for 친구톡;
                    ' any other code adds no subitem.
                    Select Case dr("MsgType").ToString
                        Case "1008"
                            lvwItem.SubItems.Add("알림톡").ForeColor = Color.DodgerBlue

                        Case "1009"
                            lvwItem.SubItems.Add("친구톡").ForeColor = Color.MediumSeaGreen

                        Case Else

                    End Select


                    If bolReserve Then

                        intReserve += 1
                        ' Each comparison reads as (a = b) = False, meaning not equal, and Or
                        ' evaluates both sides. A reservation in another year or month shows the
                        ' full yyyy-MM-dd date; one in the current month shows MM-dd HH:mm.
                        If CDate(dr("SendDate")).Year = Now().Year = False Or CDate(dr("SendDate")).Month = Now().Month = False Then
                            lvwItem.SubItems.Add(CDate(dr("SendDate")).ToString("yyyy-MM-dd")).ForeColor = Color.DodgerBlue
                        Else
                            lvwItem.SubItems.Add(CDate(dr("SendDate")).ToString("MM-dd HH:mm")).ForeColor = Color.DodgerBlue
                        End If

                    Else
                        ' Result -1 counts as in progress and 6, 06 or 1000 as success. Every
                        ' other value, including an empty or null result whose ToString is empty,
                        ' counts as a failure. Reserved rows are counted only in intReserve and
                        ' never reach this check.
                        Select Case dr("Result").ToString
                            Case "-1"
                                '전송중
                                intSending += 1
                                lvwItem.SubItems.Add("전송중").ForeColor = Color.DodgerBlue
                            Case "6", "06", "1000"

                                intSuccess += 1

                                lvwItem.SubItems.Add("성공").ForeColor = Color.MediumSeaGreen
                            Case Else

                                intFail += 1

                                lvwItem.SubItems.Add("실패").ForeColor = Color.OrangeRed
                        End Select
                    End If


                    lvwItem.SubItems.Add(dr("Message").ToString)
                    lvwItem.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Sender").ToString))

                    ' Only the resms status adds a label; other statuses add an empty string so
                    ' every item keeps the same number of columns.
                    Select Case dr("TalkStatus").ToString

                        Case "resms"
                            lvwItem.SubItems.Add("문자재전송").ForeColor = Color.MediumSeaGreen

                        Case Else
                            lvwItem.SubItems.Add("")

                    End Select


                Next


            End If

            ' The search total is the raw row count, while the other four figures are the
            ' per-state counters gathered in the loop.
            statusTalk.fnSetText1("검색 " & RcUserLib.fnFormatComma(dt.Rows.Count) & "건")
            statusTalk.fnSetText2("예약 " & RcUserLib.fnFormatComma(intReserve) & "건")
            statusTalk.fnSetText3("전송 " & RcUserLib.fnFormatComma(intSending) & "건")
            statusTalk.fnSetText4("성공 " & RcUserLib.fnFormatComma(intSuccess) & "건")
            statusTalk.fnSetText5("실패 " & RcUserLib.fnFormatComma(intFail) & "건")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvSmsTalkList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Builds the call history list from CS_MEMBER_CALL_SELECT for the picker's date range and the
    ''' selected receiving user, counting incoming, outgoing, missed and SMS rows.
    ''' </summary>
    Private Sub UpdateList_Call()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Percent signs are stripped from the keyword before it reaches the procedure. The
            ' receiving-user value is read from the combo box through RcCode.fnGetComboTextValue.
            dt = DBCONN.fnGetExecProcSelect(Connect_Type.MS_ENT, "CS_MEMBER_CALL_SELECT", {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                                                   New SqlParameter("@StartDate", dtpCallDate.fnGetStartDate),
                                                                                                   New SqlParameter("@EndDate", dtpCallDate.fnGetEndDate),
                                                                                                   New SqlParameter("@RcvUserName", RcCode.fnGetComboTextValue(cboRcvUserName)),
                                                                                                   New SqlParameter("@Keyword", txtCallKeyword.Text.Replace("%", ""))
                                                                                                  })

            lvSmsCallList.BeginUpdate()
            lvSmsCallList.Items.Clear()
            statusCall.fnClear()

            Dim strCompareValue As String = ""
            Dim intSmsRcv As Integer = 0 '문자수신
            Dim intRcv As Integer = 0 '수신

            Dim intSend As Integer = 0 '발신

            Dim intMiss As Integer = 0 '부재


            Dim rowIdx As Integer = 0


            ' The SmsTF column is renamed before the loop so rows are read as SmsRcvTF here, and
            ' the row kept on each item's Tag carries the new name too. If the result has no SmsTF
            ' column, this line throws and the Catch reports it.
            dt.Columns("SmsTF").ColumnName = "SmsRcvTF"

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows


                    rowIdx += 1
                    BackgroundWorker1.ReportProgress(Math.Floor(rowIdx / dt.Rows.Count * 100))

                    ' A row is skipped when its key equals the key of the row just displayed. The
                    ' key joins RegDate to the second, the caller number and ReceiveTF, so only
                    ' back-to-back repeats are dropped. The search total at the end still includes
                    ' skipped rows, since it uses dt.Rows.Count.
                    If strCompareValue = CDate(dr("RegDate")).ToString("yyyyMMddHHmmss") & "_" & dr("PhoneNumber").ToString & "_" & dr("ReceiveTF").ToString Then Continue For


                    Dim lvwItem As ListViewItem = lvSmsCallList.Items.Add("", 0)
                    lvwItem.UseItemStyleForSubItems = False
                    lvwItem.Tag = New RcCode("", dr)


                    ' SMS rows take priority over the direction flag: a row with both SmsRcvTF and
                    ' ReceiveTF set counts only as 문자, and only rows with neither flag count as
                    ' 발신.
                    If dr("SmsRcvTF") Then
                        lvwItem.Text = "문자"
                        lvwItem.ForeColor = Color.MediumSeaGreen
                        intSmsRcv += 1
                    ElseIf dr("ReceiveTF") Then
                        lvwItem.Text = "수신"
                        lvwItem.ForeColor = Color.OrangeRed
                        intRcv += 1
                    Else
                        lvwItem.Text = "발신"
                        lvwItem.ForeColor = Color.DodgerBlue
                        intSend += 1
                    End If

                    lvwItem.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("RcvTelNumber").ToString))
                    lvwItem.SubItems.Add(CDate(dr("RegDate")).ToString("MM월 dd일"))
                    lvwItem.SubItems.Add(CDate(dr("RegDate")).ToString("HH시 mm분"))

                    lvwItem.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("PhoneNumber").ToString))

                    ' Member name, nickname and group are filled only for a positive MemberKey;
                    ' otherwise three empty subitems keep the later columns aligned.
                    If CInt(dr("MemberKey")) > 0 Then
                        If dr("MemberName").ToString.Length > 0 Then
                            lvwItem.SubItems.Add(dr("MemberName").ToString).ForeColor = IIf(dr("MemberKey") = -1, Color.LightGray, Color.Black)

                        ElseIf dr("MemberName").ToString.Length = 0 Then

                            lvwItem.SubItems.Add("(모름)").ForeColor = Color.LightGray
                        End If


                        lvwItem.SubItems.Add(dr("NickName").ToString)

                        ' A nonzero GroupBackColor is read as a packed 32-bit ARGB value for the
                        ' group cell background; zero leaves the default background.
                        If CInt(dr("GroupBackColor")) <> 0 Then
                            lvwItem.SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                        Else
                            lvwItem.SubItems.Add(dr("GroupName").ToString)
                        End If

                    Else
                        lvwItem.SubItems.Add("")
                        lvwItem.SubItems.Add("")
                        lvwItem.SubItems.Add("")
                    End If

                    If dr("CallReqTF") Then
                        lvwItem.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                    Else
                        lvwItem.SubItems.Add("")
                    End If

                    If dr("CallSpamTF") Then
                        lvwItem.SubItems.Add("스팸").ForeColor = Color.OrangeRed
                    Else
                        lvwItem.SubItems.Add("")
                    End If

                    lvwItem.SubItems.Add(dr("RcvUserName").ToString)
                    lvwItem.SubItems.Add(dr("CallEtcMemo").ToString)

                    ' A missed call shows 부재 and is counted. Otherwise a value under 60 is shown
                    ' with 초, and 60 or more is divided by 60 and shown with 분. CInt rounds halves
                    ' to even, so 90 gives 1.5 and becomes 2분, while 150 gives 2.5 and also
                    ' becomes 2분.
                    If dr("MissTF") Then
                        lvwItem.SubItems.Add("부재").ForeColor = Color.OrangeRed
                        intMiss += 1
                    ElseIf CInt(dr("CallTimeMinute")) < 60 Then
                        lvwItem.SubItems.Add(dr("CallTimeMinute").ToString & "초")
                    Else
                        lvwItem.SubItems.Add(CInt(dr("CallTimeMinute") / 60) & "분")
                    End If

                    If dr("MobileTF") Then
                        lvwItem.SubItems.Add("APP")
                    Else
                        lvwItem.SubItems.Add("PC")
                    End If

                    ' The key is stored only after an item is added, so a skipped row never
                    ' replaces it and a run of identical rows collapses to its first.
                    strCompareValue = CDate(dr("RegDate")).ToString("yyyyMMddHHmmss") & "_" & dr("PhoneNumber").ToString & "_" & dr("ReceiveTF").ToString

                Next
            End If

            statusCall.fnSetText1("검색 " & RcUserLib.fnFormatComma(dt.Rows.Count) & "건")
            statusCall.fnSetText2("수신 " & RcUserLib.fnFormatComma(intRcv) & "건")
            statusCall.fnSetText3("발신 " & RcUserLib.fnFormatComma(intSend) & "건")
            statusCall.fnSetText4("부재 " & RcUserLib.fnFormatComma(intMiss) & "건")
            statusCall.fnSetText5("문자 " & RcUserLib.fnFormatComma(intSmsRcv) & "건")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvSmsCallList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the member list into dtMember with one procedure call. UpdateList_Record searches this
    ''' table by mobile or telephone number, so it must be loaded before recordings are listed with
    ''' member matching on.
    ''' </summary>
    Private Sub UpdateList_MemberMatch()
        Try
            Me.Cursor = Cursors.WaitCursor

            dtMember = DBCONN.fnGetExecProcSelect(Connect_Type.MS_ENT, "CS_MEMBER_SELECT_LIST_FAST", {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)})


        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Lists recordings from the folder for the picker's start date, taking each call's details
    ''' from the .wav file name and timestamps. It optionally matches members, then filters, sorts
    ''' by start time and counts directions.
    ''' </summary>
    Private Sub UpdateList_Record()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim searchDir As String = CDate(dtpRecordDate.fnGetStartDate).ToString("yyyyMMdd")
            ' Trailing slashes of either kind are trimmed from the configured root before one
            ' backslash and the yyyyMMdd folder are appended, so a root with or without a trailing
            ' separator gives the same path. A missing folder just clears the list and leaves, and
            ' the Finally block still runs.
            Dim recordPath As String = VARS_CID.VAR_RECORD_PATH.TrimEnd("/").TrimEnd("\") & "\" & searchDir
            If Not Directory.Exists(recordPath) Then : lvRecordOn.Items.Clear() : Exit Sub : End If

            Dim splitStr() As String
            Dim newRow As DataRow
            '의미있는값
            'RcvDiv	STRING
            '수신(I)  발신(O)
            'PhoneNumber	STRING
            '전화번호
            'StartDate	DATE
            '통화시작일시
            'EndDate	DATE
            '통화종료일시
            'RcvNumber	STRING
            '상담번호
            'MemberKey	INT
            '회원고유번호
            'MemberNo	STRING
            '회원번호
            'MemberName	STRING
            '회원명
            'NickName	STRING
            '닉네임
            'Mobile	STRING
            '휴대폰번호
            'RecordTime	DECIMAL
            '통화녹취시간
            'FileName	STRING
            '파일명

            Dim dtList As New DataTable
            ' Columns added without a type hold strings; only StartDate is typed as DateTime, so
            ' the later sort by StartDate orders by time rather than by text.
            dtList.Columns.Add("RcvDiv")
            dtList.Columns.Add("PhoneNumber")
            dtList.Columns.Add("StartDate", GetType(DateTime))
            dtList.Columns.Add("EndDate")
            dtList.Columns.Add("RcvNumber")
            dtList.Columns.Add("MemberKey")
            dtList.Columns.Add("MemberNo")
            dtList.Columns.Add("MemberName")
            dtList.Columns.Add("NickName")
            dtList.Columns.Add("Mobile")
            dtList.Columns.Add("RecordTime")
            dtList.Columns.Add("FileName")

            ' Only files whose extension is .wav in any letter case are read; other files are
            ' ignored.
            For Each strFileName As String In Directory.GetFiles(recordPath)
                If Path.GetExtension(strFileName).ToLower.Equals(".wav") Then

                    ' The name is split on hyphens: part 0 gives RcvNumber and part 1 RcvDiv. Part
                    ' 2 holds the phone number and a yyyyMMddHHmmss start stamp joined by an
                    ' underscore. A name with fewer parts raises an index exception, which ends
                    ' the whole refresh in the Catch.
                    splitStr = Path.GetFileNameWithoutExtension(strFileName).Split("-")

                    newRow = dtList.NewRow

                    '새로 추가된 row의 Item 에 값을 입력해줍니다.
                    newRow("RcvNumber") = splitStr(0)
                    newRow("RcvDiv") = splitStr(1)
                    newRow("PhoneNumber") = splitStr(2).Split("_")(0)
                    ' getWavDatetime parses the stamp. The end time is then the file's last write
                    ' time, and RecordTime is the whole seconds between the two.
                    newRow("StartDate") = getWavDatetime(splitStr(2).Split("_")(1))

                    '통화종료일시
                    newRow("EndDate") = File.GetLastWriteTime(strFileName)

                    '통화녹취시간
                    newRow("RecordTime") = DateDiff(DateInterval.Second, newRow("StartDate"), newRow("EndDate"))
                    newRow("FileName") = strFileName

                    ' Member matching searches dtMember for rows whose Mobile or TelNum equals the
                    ' phone number, doubling single quotes so the filter expression stays valid.
                    ' Each match overwrites the member columns, so the last match wins. With no
                    ' match, the columns stay null and show as empty text.
                    If chkMemberMatchTF.Checked Then
                        '회원정보 가져옴
                        For Each memberRow As DataRow In dtMember.Select("Mobile = '" & newRow("PhoneNumber").ToString.Replace("'", "''") & "' OR TelNum = '" & newRow("PhoneNumber").ToString.Replace("'", "''") & "'")
                            newRow("MemberKey") = memberRow("MemberKey")
                            newRow("MemberNo") = memberRow("MemberNo")
                            newRow("MemberName") = memberRow("MemberName")
                            newRow("NickName") = memberRow("NickName")
                            newRow("Mobile") = memberRow("Mobile")
                        Next
                    End If

                    '새로 생성한 row를 추가해준다.
                    dtList.Rows.Add(newRow)

                End If


            Next

            lvRecordOn.BeginUpdate()
            lvRecordOn.Items.Clear()
            statusRecord.fnClear()

            Dim intReceive As Integer = 0
            Dim intSend As Integer = 0
            Dim rowIdx As Integer = 0
            ' strFN collects a DataTable filter expression: a direction clause when the combo key
            ' is nonzero, then the keyword clause. An empty expression selects every row.
            Dim strFN As String = ""

            '구분
            If cboRecordRcvDiv.fnGetSelectedKey <> 0 Then strFN &= "RcvDiv = '" & cboRecordRcvDiv.fnGetSelectedCode & "' "

            '검색
            If txtRecordSearchKeyword.Text.Length > 0 Then
                ' AND is added only when a direction clause already exists. The keyword matches
                ' any part of the phone number or member name, with quotes doubled.
                If strFN.Length > 0 Then strFN &= "AND "
                strFN &= "(PhoneNumber LIKE '%" & txtRecordSearchKeyword.Text.Replace("'", "''") & "%' OR MemberName LIKE '%" & txtRecordSearchKeyword.Text.Replace("'", "''") & "%') "
            End If

            If dtList.Rows.Count > 0 Then
                ' Select applies the filter and returns the matches ordered by StartDate
                ' ascending.
                For Each dr As DataRow In dtList.Select(strFN, "StartDate")

                    rowIdx += 1
                    BackgroundWorker1.ReportProgress(Math.Floor(rowIdx / dtList.Rows.Count * 100))

                    Dim lvwItem As ListViewItem = lvRecordOn.Items.Add("", 0)
                    lvwItem.UseItemStyleForSubItems = False
                    lvwItem.Tag = New RcCode("", dr)

                    If dr("RcvDiv") = "I" Then
                        lvwItem.Text = "수신"
                        lvwItem.ForeColor = Color.OrangeRed
                        intReceive += 1
                    Else
                        lvwItem.Text = "발신"
                        lvwItem.ForeColor = Color.DodgerBlue
                        intSend += 1
                    End If

                    lvwItem.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("PhoneNumber").ToString))
                    lvwItem.SubItems.Add(RcUserLib.fnFormatDateTime(dr("StartDate"), "HH:mm:ss"))
                    lvwItem.SubItems.Add(RcUserLib.fnFormatDateTime(dr("EndDate"), "HH:mm:ss"))
                    lvwItem.SubItems.Add(dr("RcvNumber").ToString)
                    lvwItem.SubItems.Add(dr("MemberNo").ToString)
                    lvwItem.SubItems.Add(dr("MemberName").ToString)
                    lvwItem.SubItems.Add(dr("NickName").ToString)
                    lvwItem.SubItems.Add(getHourMinuteSecond(dr("RecordTime")))

                Next

            End If

            ' The search total is every .wav row parsed from the folder before filtering, while
            ' the direction counts cover only the rows shown.
            statusRecord.fnSetText1("검색 " & RcUserLib.fnFormatComma(dtList.Rows.Count) & "건")
            statusRecord.fnSetText2("수신 " & RcUserLib.fnFormatComma(intReceive) & "건")
            statusRecord.fnSetText3("발신 " & RcUserLib.fnFormatComma(intSend) & "건")

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvRecordOn.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Estimates a length from the file size alone, without reading the contents. The size is first
    ''' scaled by fixed factors. The result is then multiplied by a factor that grows with the
    ''' estimate, using a smaller growth rate when the estimate exceeds 1000.
    ''' </summary>
    Private Function getWavDuration(strFileName As String) As Long
        'wav file size를 읽는다
        Dim fi As New System.IO.FileInfo(strFileName)
        Dim lngSize As Long = fi.Length

        'wav 파워포인트에서 테스트 해서 나온 공식임
        Dim lngDsize As Long = CLng(((lngSize * 1.1869) - (((lngSize / 1054) * 210))) / 1054)

        If lngDsize > 1000 Then
            lngDsize = lngDsize * (0.61 + lngDsize / 100 * 0.0005)
        Else
            lngDsize = lngDsize * (0.61 + lngDsize / 100 * 0.0015)
        End If

        Return lngDsize

    End Function

    ''' <summary>
    ''' Reads the stamp by position: characters 0-3 year, 4-5 month, 6-7 day, 8-9 hour, 10-11 minute
    ''' and 12-13 second, each converted to an integer for the constructor. Fewer than 14 characters
    ''' or an out-of-range part throws.
    ''' </summary>
    Private Function getWavDatetime(strDate As String) As DateTime

        Return New DateTime(strDate.Substring(0, 4), strDate.Substring(4, 2), strDate.Substring(6, 2), strDate.Substring(8, 2), strDate.Substring(10, 2), strDate.Substring(12, 2))

    End Function

    ''' <summary>
    ''' Splits a count of seconds with integer division and remainder. For 3725, the first step
    ''' gives 62 minutes and then 1 hour, leaving 2 minutes and 5 seconds, formatted as 01:02:05.
    ''' Hours are not capped at 24, and each part is padded to at least two digits.
    ''' </summary>
    Private Function getHourMinuteSecond(intSecond As Integer) As String

        Dim intHour As Integer = 0
        Dim intMinute As Integer = 0

        Dim inputSecond As Integer = intSecond
        intMinute = inputSecond \ 60
        intHour = intMinute \ 60
        inputSecond = inputSecond Mod 60
        intMinute = intMinute Mod 60

        Return String.Format("{0,2:00}:{1,2:00}:{2,2:00}", intHour, intMinute, inputSecond)

    End Function

End Class
