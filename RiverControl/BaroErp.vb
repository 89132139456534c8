' Runs banking transactions through an external executable in a KB folder beside the application,
' using files to pass data in and out. Callers call sbInit first, which stores the credentials and
' lets init create the folders, the config file and a FileSystemWatcher. Callers then set BankCd,
' Acno, StartDate and EndDate, and for transfers queue rows with fnAddTran. Each fnRun method sets
' a transaction code and a parameter list, and sbSetReqMessage turns them into a quoted request,
' writes input.txt and starts the executable with a fresh output file name. The watcher hands that
' output file to OnFileChanged, which parses it, fills the result table and raises evTranCompleted
' or evTranError.
Imports Newtonsoft.Json
Imports RiverControl.RcReport
Imports RiverControl.RcDbConn

''' <summary>
''' Request state lives in fields that each fnRun call overwrites, and OnFileChanged reads strTranCd
''' only when the response arrives, so a request started before the previous response lands reports
''' that response under the newer code.
''' </summary>
Public Class BaroErp
    ''' <summary>
    ''' When greater than 0, every request message is logged to the database with the password
    ''' masked; 0 skips logging.
    ''' </summary>
    Public Property intUserKey As Integer = 0
    ''' <summary>
    ''' Only init sets this true, and only once the executable exists in the KB folder; close sets
    ''' it back to false. The fnRun methods do not check it.
    ''' </summary>
    Public Property BaroErpReady As Boolean = False
    ''' <summary>
    ''' Raised with the current strTranCd and the text of the response's rec array. It is raised
    ''' from the watcher's event, so handlers that touch UI controls must marshal to the UI thread.
    ''' </summary>
    Public Event evTranCompleted(strTranCd As String, strResult As String)

    ''' <summary>
    ''' Raised with rtn_code and rtn_msg when rtn_code is not "0000", or when it is "0000" but the
    ''' message is the specific no-data text.
    ''' </summary>
    Public Event evTranError(strCode As String, strMsg As String)
    ''' <summary>
    ''' The connection string and database name are used only by the request-log procedure in
    ''' sbSetReqMessage.
    ''' </summary>
    Public Sub New()
        strConn = ConnectionStringCsid
        strDb = "PJ_VitaminCrm"


    End Sub
    Public Sub New(Conn As String, Db As String)
        strConn = Conn
        strDb = Db
    End Sub
    ''' <summary>
    ''' Must run before any fnRun call, because init sets strPath and the watcher. Without it, the
    ''' request file path becomes "\input.txt" and no response is ever picked up.
    ''' </summary>
    Public Sub sbInit(BaroERPID As String, BaroERPPWD As String)

        strBaroERPID = BaroERPID
        strBaroERPPWD = BaroERPPWD

        init()
    End Sub
    ''' <summary>
    ''' Removes every request and response file this instance created, then any leftover output*.txt
    ''' in the folder, and finally stops the watcher.
    ''' </summary>
    Public Sub close()
        Try
            Dim strFileName As String = strPath & "\" & strFileNameIn

            If System.IO.File.Exists(strFileName) Then
                System.IO.File.Delete(strFileName)
            End If

            ' arrFileNameOut holds each output name generated since construction, so this removes
            ' the responses of every request, not only the last one.
            For Each strFNO As String In arrFileNameOut
                strFileName = strPath & "\" & strFNO
                If System.IO.File.Exists(strFileName) Then
                    System.IO.File.Delete(strFileName)
                End If
            Next

            For Each strFNO As String In System.IO.Directory.GetFiles(strPath)
                ' GetFiles returns full paths, so "output" can never sit at index 0 and the > 0
                ' test matches any file name containing it. This second pass also catches response
                ' files left behind by earlier runs.
                If strFNO.IndexOf("output") > 0 And strFNO.EndsWith(".txt") Then
                    System.IO.File.Delete(strFNO)
                End If
            Next

            ' Events are turned off before Dispose so no late change notification reaches
            ' OnFileChanged during shutdown.
            watcher.EnableRaisingEvents = False
            watcher.Dispose()
            BaroErpReady = False

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:close", ex, "")
        End Try
    End Sub
    Private Sub init()
        Try

            ' Falls back to the assembly's directory when StartupPath is empty.
            If Application.StartupPath.Length > 0 Then
                strPath = Application.StartupPath & "\KB"
            Else
                strPath = My.Application.Info.DirectoryPath & "\KB"
            End If

            ' When both sources are empty, the path is just "\KB"; init stops here with no
            ' watcher, and BaroErpReady stays false.
            If strPath.Equals("\KB") Then
                Exit Sub
            End If

            If System.IO.Directory.Exists(strPath) = False Then
                System.IO.Directory.CreateDirectory(strPath)
            End If

            If System.IO.Directory.Exists(strPath) Then
                ' No Filter is set here, so until the first request narrows it, any change to a
                ' file at the top level of KB reaches OnFileChanged.
                watcher = New System.IO.FileSystemWatcher()

                watcher.NotifyFilter = (IO.NotifyFilters.LastAccess Or IO.NotifyFilters.LastWrite Or IO.NotifyFilters.FileName Or IO.NotifyFilters.DirectoryName)

                ' 파일 수정했을 시 이벤트 연결
                AddHandler watcher.Changed, AddressOf OnFileChanged

                ' 감시 시작
                watcher.Path = strPath
                watcher.EnableRaisingEvents = True
            End If


            If System.IO.Directory.Exists(strPath & "\baroerp") = False Then
                System.IO.Directory.CreateDirectory(strPath & "\baroerp")
            End If


            If System.IO.Directory.Exists(strPath & "\baroerp\conf") = False Then
                System.IO.Directory.CreateDirectory(strPath & "\baroerp\conf")
            End If

            ' The config file is written only when it is absent, so an existing file is never
            ' changed; its service login id matches strSvcLoginId.
            Dim strFileName As String = strPath & "\baroerp\conf\Config.properties"
            If System.IO.File.Exists(strFileName) = False Then
                Try
                    Using strw As New System.IO.StreamWriter(strFileName, True)
                        strw.Write("svc_login_id=CISSOID" + vbCrLf + "server_domain=obiz.kbstar.com")
                        strw.Close()
                    End Using
                Catch ex As Exception
                    fnErrorReportMyself("BaroErp:init", ex, "Config.properties")
                End Try
            End If

            strFileName = strPath & "\BaroERP.exe"
            If System.IO.File.Exists(strFileName) = False Then
                Try
                    ' When the executable is missing, a modal download dialog runs. The class
                    ' counts as ready only if the dialog returns OK and the file then exists.
                    Dim frmBaroErpAutoDownload As New frmBaroErpAutoDownload
                    If frmBaroErpAutoDownload.ShowDialog = DialogResult.OK Then
                        If System.IO.File.Exists(strFileName) Then
                            BaroErpReady = True
                        End If
                    End If
                Catch ex As Exception
                    fnErrorReportMyself("BaroErp:init", ex, "BaroERP.exe")
                End Try
            Else
                BaroErpReady = True
            End If

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:init", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Used only for the request-log procedure call.
    ''' </summary>
    Private strConn, strDb As String

    Private strBaroERPID As String = ""
    Private strBaroERPPWD As String = ""
    Private strSvcLoginId As String = "CISSOID"

    Private strTranCd As String = ""
    Private strParam As String = ""
    Private strMessage As String = ""
    Private intPageNo As Integer = 1

    Private strBankCd As String = ""
    Private strAcno As String = ""
    Private dtpStartDate As Date = Now
    Private dtpEndDate As Date = Now
    ''' <summary>
    ''' strResponseWay and strDstic default to "2". The transaction-list calls overwrite both, and
    ''' fnRunGetTranResult leaves strDstic at "00" until the next call that sets it.
    ''' </summary>
    Private strResponseWay As String = "2"
    Private strDstic As String = "2"
    Private strRgnm As String = ""
    Private strErpRegNo As String = ""


    Private watcher As System.IO.FileSystemWatcher

    ''' <summary>
    ''' The single request file name, overwritten by every request; only the output name changes per
    ''' call.
    ''' </summary>
    Private strFileNameIn As String = "input.txt"
    Private arrFileNameOut As New ArrayList
    Private strFileNameOut As String = "output.txt"
    Private strPath As String = ""
    ''' <summary>
    ''' Replaced only on a successful response; errors leave the previous table in place.
    ''' </summary>
    Private dtResult As DataTable
    ''' <summary>
    ''' Transfer rows queued by fnAddTran. sbSetReqTranMessage consumes them and clears the list
    ''' whenever a request includes tran_req_data.
    ''' </summary>
    Private arrTranList As New ArrayList


    Property BankCd As String
        Get
            Return strBankCd
        End Get
        Set(ByVal value As String)
            strBankCd = value
        End Set
    End Property

    Property Acno As String
        Get
            Return strAcno
        End Get
        Set(ByVal value As String)
            strAcno = value
        End Set
    End Property
    Property StartDate As Date
        Get
            Return dtpStartDate
        End Get
        Set(ByVal value As Date)
            dtpStartDate = value
        End Set
    End Property
    Property EndDate As Date
        Get
            Return dtpEndDate
        End Get
        Set(ByVal value As Date)
            dtpEndDate = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Nothing before the first success, and otherwise the latest table, which may come
    ''' from an earlier request.
    ''' </summary>
    Public Function getResultTable() As DataTable
        Return dtResult
    End Function

    Private Sub sbSetReqMessage()
        Try
            Randomize()
            ' A unique response name: output_, a 14-digit timestamp, and a number from 1 to 1001.
            ' Rnd is below 1, so CInt(Rnd*1000) ranges from 0 to 1000, and adding 1 gives 1 to
            ' 1001.
            strFileNameOut = "output_" & Now.ToString("yyyyMMddHHmmss") & "_" & (CInt(Rnd() * 1000) + 1).ToString & ".txt"
            arrFileNameOut.Add(strFileNameOut)

            If watcher IsNot Nothing Then
                ' Setting the filter before the process starts means only this request's response
                ' file raises events.
                watcher.Filter = strFileNameOut
            End If

            ' The message is built by hand with single-quoted keys and values. For example,
            ' "www_bnkg_lgin_id,user_pwd,svc_login_id" becomes
            ' {'www_bnkg_lgin_id':'<id>','user_pwd':'<pwd>','svc_login_id':'<svc id>'}.
            strMessage = "{"


            For Each strParamName As String In strParam.Split(",")
                strParamName = strParamName.Trim
                If strParamName.Length > 0 Then
                    strMessage &= "'" & strParamName & "':"
                    ' Names are matched in lower case, and pairs of aliases map to the same field,
                    ' because different transaction codes spell the same value differently.
                    Select Case strParamName.ToLower

                        Case "www_bnkg_lgin_id", "mainwwwbnkglginid"
                            strMessage &= "'" & strBaroERPID & "'"
                        Case "svc_login_id"
                            strMessage &= "'" & strSvcLoginId & "'"
                        Case "user_pwd"
                            strMessage &= "'" & strBaroERPPWD & "'"
                        Case "mnrcv_bnk_cd", "fiorgcd"
                            ' Drops a "BK0" prefix, so "BK0088" is sent as "088".
                            strMessage &= "'" & strBankCd.Replace("BK0", "") & "'"
                        Case "mnrcv_acno", "drwot_acno", "acno"
                            ' Hyphens are removed, so "123-456-78" is sent as "12345678".
                            strMessage &= "'" & strAcno.Replace("-", "") & "'"
                        Case "inqury_start_ymd", "inqurystartdte"
                            strMessage &= "'" & dtpStartDate.ToString("yyyyMMdd") & "'"
                        Case "inqury_end_ymd", "inquryenddte"
                            strMessage &= "'" & dtpEndDate.ToString("yyyyMMdd") & "'"
                        Case "rspns_way", "rspnsway"
                            strMessage &= "'" & strResponseWay & "'"
                        Case "inqury_dstic", "inqurydstic"
                            strMessage &= "'" & strDstic & "'"
                        Case "pageno"
                            strMessage &= "'" & intPageNo.ToString & "'"
                        Case "rgnm"
                            strMessage &= "'" & strRgnm & "'"

                        Case "pwd"
                            strMessage &= "'0000'"
                        Case "erpregno"
                            strMessage &= "'" & strErpRegNo & "'"

                        Case "tran_req_data"
                            ' Emits the queued transfer rows as an array; building it also empties
                            ' arrTranList.
                            strMessage &= "[" & sbSetReqTranMessage() & "]"
                    End Select
                    strMessage &= ","
                End If
            Next
            ' Every pair was followed by a comma, so the last one is trimmed before the closing
            ' brace.
            strMessage = strMessage.Trim.TrimEnd(",")
            strMessage &= "}"

            Try
                ' Logging failures are swallowed so that they never stop the request from being
                ' written and launched.
                If intUserKey > 0 Then
                    Dim strLogMessage As String = strMessage
                    ' The password's quoted value is replaced before logging, so the stored
                    ' message shows '****'.
                    If Not String.IsNullOrEmpty(strBaroERPPWD) Then strLogMessage = strLogMessage.Replace("'" & strBaroERPPWD & "'", "'****'")
                    fnGetExecProcSelect(strConn, strDb & "..CS_USER_BAROERP_LOG_INSERT", {New System.Data.SqlClient.SqlParameter("@UserKey", intUserKey) _
                                                                                          , New System.Data.SqlClient.SqlParameter("@TranCode", strTranCd) _
                                                                                          , New System.Data.SqlClient.SqlParameter("@TranMessage", strLogMessage)
                    })
                End If

            Catch exx As Exception

            End Try

            Dim strFileName As String = strPath & "\" & strFileNameIn

            ' Written in the system default encoding, which is the same encoding OnFileChanged
            ' uses to read the response.
            Using strw As New System.IO.StreamWriter(strFileName, False, System.Text.Encoding.Default)
                strw.Write(strMessage)
                strw.Close()
            End Using

            ' The process is not waited on; Using only releases the handle. The result arrives
            ' later through the watcher and OnFileChanged.
            Using Process As System.Diagnostics.Process = New System.Diagnostics.Process()
            Process.StartInfo.FileName = strPath & "\BaroERP.exe"

            Process.StartInfo.Arguments = "-tran_cd:" & strTranCd & " -input:" & strFileNameIn & " -output:" & strFileNameOut

            Process.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Process.StartInfo.CreateNoWindow = True
            Process.Start()
            End Using

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:sbSetReqMessage", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the transfer array for the two codes that have a row layout; any other code yields an
    ''' empty array. CA2010 also requires a non-empty Acno.
    ''' </summary>
    Private Function sbSetReqTranMessage() As String
        Dim strTran As String = ""

        If strTranCd = "CA2010" And strAcno.Length > 0 Then
            For Each tranCode As RcCode In arrTranList
                strTran &= "{"
                strTran &= "'mnrcv_bnk_cd':'" & tranCode(0) & "',"
                strTran &= "'mnrcv_acno':'" & tranCode(1) & "',"
                strTran &= "'trsacc_amt':'" & tranCode(2) & "',"
                strTran &= "'rmtr_inpt_drawe_name':'" & tranCode(3) & "',"
                strTran &= "'reqnm':'" & tranCode(4) & "',"
                ' The CA2010 layout sends row index 5 (the 7-character account memo) and ignores
                ' index 6.
                strTran &= "'drwot_acno_memo':'" & tranCode(5) & "'"

                strTran &= "}, "
            Next
        ElseIf strTranCd = "CA1150" Then
            For Each tranCode As RcCode In arrTranList
                strTran &= "{"
                strTran &= "'bnk_cd':'" & tranCode(0) & "',"
                strTran &= "'acct_no':'" & tranCode(1) & "',"
                strTran &= "'trn_amt':'" & tranCode(2) & "',"
                strTran &= "'ownr_nm':'" & tranCode(3) & "',"

                ' The CA1150 layout always sends a fee of 0, skips index 5, and sends index 6 (the
                ' optional memo) instead.
                strTran &= "'chrg_fee':'0',"

                strTran &= "'rmk':'" & tranCode(4) & "',"
                strTran &= "'memo':'" & tranCode(6) & "'"

                strTran &= "}, "
            Next
        End If
        ' Trim removes the trailing space of the last "}, ", and TrimEnd then removes its comma.
        strTran = strTran.Trim.TrimEnd(",")
        ' The list is cleared as soon as the text is built, whether or not the executable later
        ' succeeds, so a retry must queue the rows again.
        arrTranList.Clear()
        Return strTran
    End Function

    ''' <summary>
    ''' Requests the linked account list; it needs only the credentials.
    ''' </summary>
    Public Sub fnRunGetAccountList()
        Try
            '계좌연동 
            strTranCd = "CA0001LSELS28"
            strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id"

            sbSetReqMessage()
        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunGetAccountList", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Uses Acno and the StartDate–EndDate range, formatted as yyyyMMdd, with the given response
    ''' way and inquiry kind.
    ''' </summary>
    Public Sub fnRunGetAccountTransactionList(ResponseWay As String, Dstic As String)
        Try
            '거래내역 조회(폐기)
            strResponseWay = ResponseWay
            strDstic = Dstic
            strTranCd = "KFK124A141"
            strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id,acno,inqury_start_ymd,inqury_end_ymd,rspns_way,inqury_dstic"

            sbSetReqMessage()
        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunGetAccountList", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Like the previous call but paged: PageNo is sent as pageno, and BankCd is also sent, with
    ''' its BK0 prefix removed.
    ''' </summary>
    Public Sub fnRunGetAccountTransactionListOther(PageNo As Integer, ResponseWay As String, Dstic As String)
        Try
            '거래내역 조회(대체만) 
            intPageNo = PageNo
            strResponseWay = ResponseWay
            strDstic = Dstic
            strTranCd = "CA0001LSELS43"
            strParam = "www_bnkg_lgin_id,user_pwd,acno,fiorgcd,inqurystartdte,inquryenddte,mainwwwbnkglginid,pageno,rspnsway,inqurydstic"
            sbSetReqMessage()
        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunGetAccountList", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Queues one transfer row. The characters ~ " ' &amp; \ are stripped from the text fields
    ''' because they would break the quoted message, and the account memo is cut to 7 characters.
    ''' For example, account "123-45 6" is stored as "123456".
    ''' </summary>
    Public Sub fnAddTran(bank_cd As String, acct_no As String, trn_amt As Integer, ownr_nm As String, rmk As String, acno_memo As String, Optional memo As String = "")
        acct_no = acct_no.Replace("-", "").Replace(" ", "")

        ownr_nm = ownr_nm.Replace("~", "").Replace(Chr(34), "").Replace("'", "").Replace("&", "").Replace("\", "")
        rmk = rmk.Replace("~", "").Replace(Chr(34), "").Replace("'", "").Replace("&", "").Replace("\", "")
        acno_memo = acno_memo.Replace("~", "").Replace(Chr(34), "").Replace("'", "").Replace("&", "").Replace("\", "")
        memo = memo.Replace("~", "").Replace(Chr(34), "").Replace("'", "").Replace("&", "").Replace("\", "")
        If acno_memo.Length > 7 Then acno_memo = acno_memo.Substring(0, 7)
        ' Row indexes 0 to 6 are the bank code, account, amount, owner name, remark, account memo
        ' and memo, which is the order sbSetReqTranMessage reads them in.
        arrTranList.Add(New RcCode("", New Object() {bank_cd, acct_no, trn_amt, ownr_nm, rmk, acno_memo, memo}))
    End Sub

    Public Sub fnRunSendTransaction(Rgnm As String)
        Try
            '입금이체
            strRgnm = Rgnm

            ' With fewer than 10 queued rows and a withdrawal account set, CA2010 is used and also
            ' sends drwot_acno and pwd; otherwise CA1150 is used. For example, 3 rows with Acno
            ' "123-456" go as CA2010, while 12 rows go as CA1150.
            If arrTranList.Count < 10 And strAcno.Length > 0 Then
                strTranCd = "CA2010"
                strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id,drwot_acno,pwd,tran_req_data,rgnm"
            Else
                strTranCd = "CA1150"
                strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id,tran_req_data,rgnm"
            End If

            sbSetReqMessage()

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunSendTransaction", ex, "")
        End Try
    End Sub
    Public Sub fnRunSendTranStaffPay(Rgnm As String)
        Try
            '입금이체
            strRgnm = Rgnm
            ' sbSetReqTranMessage has no row layout for CA1031, so tran_req_data goes out as an
            ' empty array, and the queued rows are still cleared.
            strTranCd = "CA1031"
            strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id,tran_req_data,rgnm"

            sbSetReqMessage()

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunSendTransaction", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Looks up results for one registration number within the StartDate–EndDate range, with the
    ''' inquiry kind fixed at "00".
    ''' </summary>
    Public Sub fnRunGetTranResult(ErpRegNo As String)
        Try
            strErpRegNo = ErpRegNo
            strDstic = "00"
            strTranCd = "CB1101311"
            strParam = "www_bnkg_lgin_id,user_pwd,svc_login_id,inqury_start_ymd,inqury_end_ymd,inqury_dstic,erpregno"

            sbSetReqMessage()

        Catch ex As Exception
            fnErrorReportMyself("BaroErp:fnRunSendTransaction", ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the filtered response file changes. It raises at most one event per call:
    ''' completed when a rec array was extracted, error when the code or message reports a failure,
    ''' and none when parsing throws.
    ''' </summary>
    Private Sub OnFileChanged(ByVal source As Object, ByVal e As System.IO.FileSystemEventArgs)
        Dim strRsltJson As String = ""
        Dim strCode As String = ""
        Dim strMsg As String = ""
        Dim strFileName As String = ""
        Dim strChangeType As String = ""

        strFileName = e.FullPath
        strChangeType = e.ChangeType.ToString
        Try

            Try
                If strChangeType.Equals("Changed") Then
                    Try
                        If System.IO.File.Exists(strFileName) Then
                            Using strr As New System.IO.StreamReader(strFileName, System.Text.Encoding.Default)
                                Dim strLine As String
                                ' Reads every line and drops blank ones, joining the rest with
                                ' CRLF.
                                Do
                                    strLine = strr.ReadLine()
                                    If strLine IsNot Nothing Then
                                        If strLine.Length > 0 Then
                                            strRsltJson &= strLine & vbCrLf
                                        End If
                                    End If
                                Loop While strLine IsNot Nothing
                                strr.Close()
                            End Using
                        End If
                    Catch ex As Exception
                        fnErrorReportMyself("BaroErp:fnReceiveFileChangedReal", ex, "")
                    End Try
                    strRsltJson = strRsltJson.Trim
                End If

                If strRsltJson.Length > 0 Then

                    Dim strRaw As String = strRsltJson
                    ' Cleared here so that only the success branch leaves text behind; the Finally
                    ' block relies on that text to decide whether to raise evTranCompleted.
                    strRsltJson = ""
                    Dim jObject As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strRaw)

                    ' SelectToken returns Nothing when a key is missing, so a response without
                    ' rtn_code or rtn_msg throws here. The catch below reports it and no event is
                    ' raised.
                    strCode = jObject.SelectToken("rtn_code").ToString
                    strMsg = jObject.SelectToken("rtn_msg").ToString


                    If strCode = "0000" Then

                        If strMsg.Equals("데이터가 존재하지 않습니다.") Then
                            strRsltJson = ""
                            RaiseEvent evTranError(strCode, strMsg)
                        Else

                            strRsltJson = jObject.SelectToken("rec").ToString.Trim

                            ' The rec array of objects becomes a DataTable whose columns are taken
                            ' from the array's first object.
                            dtResult = JsonConvert.DeserializeObject(Of DataTable)(strRsltJson)
                        End If
                    Else
                        strRsltJson = ""

                        RaiseEvent evTranError(strCode, strMsg)

                    End If
                End If


            Catch ex As Exception
                fnErrorReportMyself("BaroErp:fnReceiveFileChangedReal", ex, "")
            End Try
        Finally
            ' Because strRsltJson is set before deserialization, a rec that fails to convert still
            ' raises evTranCompleted with its text, while dtResult keeps its previous value.
            If strRsltJson.Length > 0 Then

                RaiseEvent evTranCompleted(strTranCd, strRsltJson)


            End If

        End Try
    End Sub
    ''' <summary>
    ''' Shared lookup that removes "BK0" from the code and maps the three-digit result to a display
    ''' name. For example, "BK0088" is looked up as "088". Codes not listed return an empty string.
    ''' </summary>
    Public Shared Function fnGetBankName(strBankCode As String) As String
        Dim strBankName As String = ""
        strBankCode = strBankCode.Replace("BK0", "")
        Select Case strBankCode
            Case "002"
                strBankName = "산업"
            Case "003"
                strBankName = "기업"
            Case "004"
                strBankName = "국민"
            Case "007"
                strBankName = "수협"
            Case "011"
                strBankName = "농협"
            Case "020"
                strBankName = "우리"
            Case "023"
                strBankName = "스탠다드차타드"
            Case "027"
                strBankName = "한국씨티"
            Case "031"
                strBankName = "대구"
            Case "032"
                strBankName = "부산"
            Case "034"
                strBankName = "광주"
            Case "035"
                strBankName = "제주"
            Case "037"
                strBankName = "전북"
            Case "039"
                strBankName = "경남"
            Case "045"
                strBankName = "새마을금고"
            Case "048"
                strBankName = "신협"
            Case "050"
                strBankName = "상호저축"
            Case "054"
                strBankName = "HSBC"
            Case "055"
                strBankName = "도이치"
            Case "071"
                strBankName = "우체국"
            Case "081"
                strBankName = "하나"
            Case "088"
                strBankName = "신한"
            Case "089"
                strBankName = "케이"
            Case "090"
                strBankName = "카카오"


            Case "301"
                strBankName = "KB국민카드"
            Case "302"
                strBankName = "현대카드"
            Case "303"
                strBankName = "삼성카드"
            Case "304"
                strBankName = "NH카드"
            Case "305"
                strBankName = "비씨카드"
            Case "306"
                strBankName = "신한카드"
            Case "307"
                strBankName = "씨티카드"
            Case "309"
                strBankName = "우리카드"
            Case "311"
                strBankName = "롯데카드"
            Case "313"
                strBankName = "하나카드"
            Case "315"
                strBankName = "전북카드"
            Case "316"
                strBankName = "광주카드"
            Case "320"
                strBankName = "수협카드"
            Case "321"
                strBankName = "제주카드"


        End Select
        Return strBankName
    End Function

End Class
