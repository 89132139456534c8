' Drives a card and cash payment terminal through the ksnetcomm.dll native library and prints
' receipts on the terminal's attached printer. A constructor records the member, the items or
' product title to list and the payer name, then loads shop and member details from the database
' into fields. fnKsNetReq builds a fixed-layout request telegram, sends it to the terminal service
' at the configured IP and port, parses the reply into result fields and logs the exchange through
' a stored procedure. fnInitRePrintInfo and fnKsNetPrintWithoutTran fill the same fields from a
' stored record or from caller values instead. fnKsNetPrint reads all of these shared fields, asks
' the service which serial port to print on, and lays out each line with getCenter and getText.
Imports System.Runtime.InteropServices
Imports RiverControl

''' <summary>
''' Instances hold state: every request, reprint load or print-only call overwrites the same
''' transaction and result fields, so a print shows whatever the last such call on this instance
''' left behind.
''' </summary>
Public Class KsNetPrint

    ''' <summary>
    ''' Column indexes passed to RcCode.fnCode for items supplied through the ArrayList constructor.
    ''' The ListView path in fnKsNetPrint uses its own literal indexes instead of these.
    ''' </summary>
    Const COLUMN_RCCODE As Integer = 0
    Const COLUMN_NAME As Integer = 1
    Const COLUMN_OPTION As Integer = 2
    Const COLUMN_COUNT As Integer = 3
    Const COLUMN_PRICE As Integer = 4

    ''' <summary>
    ''' Sends one request telegram to the terminal service and writes the reply bytes into
    ''' responseTelegram. The IP and the telegram are marshalled as VB by-reference strings, and
    ''' options receives False, which is 0. Callers treat a positive return as a received reply, 0
    ''' as the service not running, and negative values as failures, with -10054 handled on its own.
    ''' </summary>
    Private Declare Function ReqAppr Lib "ksnetcomm.dll" _
                        Alias "KSCATApproval" _
                        (ByVal responseTelegram As Byte(),
                        <MarshalAs(UnmanagedType.VBByRefStr)> ByRef ip As String,
                         ByVal port As Int32,
                         <MarshalAs(UnmanagedType.VBByRefStr)> ByRef requestTelegram As String,
                         ByVal RequestLen As Int32, ByVal options As Int32) As Integer

    ''' <summary>
    ''' Printer calls. CATSerialPort selects the port and baud rate, CATAsyncOpen must return 0
    ''' before anything is printed, and CATAsyncClose runs in a Finally after each print run. Text
    ''' and image paths are passed as code page 949 bytes.
    ''' </summary>
    Private Declare Function CATSerialPort Lib "ksnetcomm.dll" (ByVal portNum As Integer, ByVal baudRate As Integer) As Integer
    Private Declare Function CATAsyncOpen Lib "ksnetcomm.dll" (ByVal window As IntPtr) As Integer
    Private Declare Function CATAsyncClose Lib "ksnetcomm.dll" () As Integer
    Private Declare Function CATAsyncWrite Lib "ksnetcomm.dll" (ByVal telegram As Byte(), ByVal telegramLength As Integer) As Integer
    Private Declare Function CATAsyncPrintImage Lib "ksnetcomm.dll" (ByVal path As Byte(), ByVal xCnt As Integer, ByVal expandFlag As Integer) As Integer
    Private Declare Function CATAsyncPrintLineFeed Lib "ksnetcomm.dll" (ByVal feedCnt As Integer) As Integer
    Private Declare Function CATAsyncPrintPaperCut Lib "ksnetcomm.dll" () As Integer
    Private Declare Function CATAsyncPrintBarCode Lib "ksnetcomm.dll" (ByVal printNumber As Byte()) As Integer
    Private Declare Function CATAsyncPrintString Lib "ksnetcomm.dll" (ByVal printData As Byte(), ByVal nFlag As Integer) As Integer

    ''' <summary>
    ''' Window handle taken from the constructor and handed to CATAsyncOpen when printing.
    ''' </summary>
    Private WinPtr As IntPtr

    ''' <summary>
    ''' Korean code page used to decode slices of the reply buffer. The reply offsets count bytes,
    ''' so each field is decoded from its own byte range rather than from one decoded string.
    ''' </summary>
    Dim myEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("ks_c_5601-1987")

    ''' <summary>
    ''' Transaction code. fnKsNetReq sets A1, B1, C1 or D1, fnKsNetPrintWithoutTran takes any code,
    ''' and fnInitRePrintInfo loads the stored one. fnKsNetPrint uses it to choose the title, the
    ''' minus sign, the card lines and the signature block.
    ''' </summary>
    Dim strCode As String = ""
    ''' <summary>
    ''' Slip number sent in the telegram, stored with the record and printed. It is 12 digits,
    ''' zero-padded.
    ''' </summary>
    Dim strCount As String = ""
    Dim intInstallment As Integer = 0
    Dim intConsumer As Integer = 0
    Dim intAmount As Long = 0
    Dim intAmountTaxFree As Long = 0
    ''' <summary>
    ''' VAT is derived rather than supplied: one eleventh of the taxable part, which is the amount
    ''' minus the tax-free amount.
    ''' </summary>
    Dim intVat As Long = 0

    ''' <summary>
    ''' Reply fields. fnKsNetReq clears them before each parse. The approval fields are filled only
    ''' on a successful reply, and the error fields only on a failed one.
    ''' </summary>
    Private strResStatus As String = ""
    Private strResResult As String = ""
    Private strResultComNo As String = ""
    Private strResultAuthDateFull As String = "" ' 승인년월일시(yyMMddHHmmss)
    Private strResultAuthDate As String = ""     ' 승인년월일(yyMMdd)
    Private strResultAuthNum As String = ""      ' 승인번호
    Private strResultVanTR As String = ""
    Private strResultCreditComFull As String = ""
    Private strResultCreditCom As String = ""    ' 카드사명
    Private strResultCreditNum As String = ""    ' 카드번호
    Private strResultError As String = ""
    Private strResultErrorMsg As String = ""

    ''' <summary>
    ''' Record key returned by CS_KSCAT_INSERT. A positive value is required before a reply is
    ''' reported as a success.
    ''' </summary>
    Dim intKsCatKey As Integer = 0

    ''' <summary>
    ''' Printer line width in bytes. Print sizes 1 and 5 use the full width and all other sizes use
    ''' half. Only widths 42 and 48 have a column header.
    ''' </summary>
    Dim intMaxTextCnt As Integer = 42

    Dim strProductTitle As String = ""
    Dim lvList As New ListView
    Dim arList As New ArrayList
    ''' <summary>
    ''' Set by fnInitRePrintInfo. It suppresses the point section, so points from the current
    ''' session are never printed on a reprinted slip.
    ''' </summary>
    Dim blnRePrintTF As Boolean = False
    Dim strPayUserName As String = ""
    Dim intPayCash As Integer = 0
    Dim intPayCredit As Integer = 0
    Dim intPayEtc As Integer = 0
    Dim intPointDeposit As Integer = 0
    Dim intPointUse As Integer = 0

    Dim strKsComTitle As String = ""
    Dim strKsComName As String = ""
    Dim strKsComNum As String = ""
    Dim strKsComTel As String = ""
    Dim strKsComAddr As String = ""
    Dim strKsPrintId As String = ""
    Dim KsPrintRefundMent As String = ""
    Dim KsPrintReceiptMent As String = ""

    ''' <summary>
    ''' Shop print options loaded by sbUpdateInfo_Company. blnKsPrintComTF decides whether the
    ''' merchant copy prints, and the point and barcode flags gate those sections of the customer
    ''' copy.
    ''' </summary>
    Dim blnKsPrintComTF As Boolean = False
    Dim blnKsPrintMemberTF As Boolean = False
    Dim blnKsPrintPayServiceTF As Boolean = False
    Dim blnKsPrintPointTF As Boolean = False
    Dim blnKsPrintBarCodeTF As Boolean = False
    Dim intKsPrintBarCodeType As Integer = 0
    ''' <summary>
    ''' Signature flag. For amounts up to 50,000 it is sent in the telegram, and the value "X" also
    ''' makes the merchant copy print the no-signature note.
    ''' </summary>
    Dim strKsSignType As String = "X"

    Dim intMemberKey As Integer = 0
    Dim strMemberNo As String = ""
    Dim strMemberName As String = ""
    Dim intMemberPoint As Integer = 0
    Dim strMemberMobile As String = ""
    Dim strCardNumber As String = ""

    ''' <summary>
    ''' Set True only after every constructor step has run. In the first constructor an exception
    ''' caught before that point leaves it False.
    ''' </summary>
    Public Property PortOpenTF As Boolean = False

    ''' <summary>
    ''' Constructor for a single product title. That title is printed as one line with quantity 1
    ''' and the full transaction amount.
    ''' </summary>
    Public Sub New(win As IntPtr, ByVal MemberKey As Integer, ByVal ProductTitle As String, ByVal PayUserName As String, ByVal PointDeposit As Integer, ByVal PointUse As Integer)
        Try
            ' The member key must be stored before sbUpdateInfo_Member runs, because that query
            ' filters by it. Setting it later would load member 0.
            intMemberKey = MemberKey

            strProductTitle = ProductTitle
            strPayUserName = PayUserName
            intPointDeposit = PointDeposit
            intPointUse = PointUse

            ' Both loaders catch and report their own errors. A database failure therefore leaves
            ' the defaults in place, such as merchant copy off and sign type "X".
            sbUpdateInfo_Company()
            sbUpdateInfo_Member()

            WinPtr = win

            ' The terminal ID goes into every request telegram and is printed on the slip.
            strKsPrintId = My.Settings.CONFIG_KSCAT_ID
            PortOpenTF = True
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("KsNetPrint:New", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Constructor for a list of items. Each item's Tag is converted with RcCode.fnCtype and placed
    ''' on a new row of a private ListView. A Nothing list adds no rows, and the product title stays
    ''' empty, so printing uses the ListView branch.
    ''' </summary>
    Public Sub New(win As IntPtr, ByVal MemberKey As Integer, ByVal lv As ListView, ByVal PayUserName As String, ByVal PointDeposit As Integer, ByVal PointUse As Integer)

        intMemberKey = MemberKey

        '---------------------------------
        ' 상품명 출력
        '---------------------------------
        If Not lv Is Nothing Then
            For Each item As ListViewItem In lv.Items
                lvList.Items.Add("").Tag = RcCode.fnCtype(item.Tag)
            Next
        End If
        '---------------------------------

        strPayUserName = PayUserName
        intPointDeposit = PointDeposit
        intPointUse = PointUse

        sbUpdateInfo_Company()
        sbUpdateInfo_Member()

        WinPtr = win

        strKsPrintId = My.Settings.CONFIG_KSCAT_ID
        PortOpenTF = True
    End Sub
    ''' <summary>
    ''' Constructor for an ArrayList of RcCode items. It keeps the caller's ArrayList object itself,
    ''' not a copy, so changes the caller makes before printing are printed. PayPoint is stored as
    ''' the points used.
    ''' </summary>
    Public Sub New(win As IntPtr, ByVal MemberKey As Integer, ByVal arr As ArrayList, ByVal PayCash As Integer, ByVal PayCredit As Integer, ByVal PayEtc As Integer, ByVal PayPoint As Integer, ByVal PayUserName As String, ByVal PointDeposit As Integer)

        intMemberKey = MemberKey

        arList = arr

        intPayCash = PayCash
        intPayCredit = PayCredit
        intPayEtc = PayEtc
        strPayUserName = PayUserName
        intPointDeposit = PointDeposit
        intPointUse = PayPoint

        sbUpdateInfo_Company()
        sbUpdateInfo_Member()

        WinPtr = win

        strKsPrintId = My.Settings.CONFIG_KSCAT_ID
        PortOpenTF = True
    End Sub

    ''' <summary>
    ''' Performs one terminal request. blnCreditDiv chooses credit or cash, and blnReqDiv chooses
    ''' approval or cancellation; a cancellation passes the original approval number and date. On
    ''' success it returns "recordKey:cardCompanyName". Every other outcome returns an empty string
    ''' and reports to the user through ShowMsg.
    ''' </summary>
    Public Function fnKsNetReq(ByVal blnCreditDiv As Boolean, ByVal blnReqDiv As Boolean, ByVal Installment As Integer, ByVal Consumer As Integer, ByVal Amount As Long, ByVal AmountTaxFree As Long, ByVal strAuthNum As String, ByVal strAuthDate As String, Optional ByVal intCancelKsCatKey As Integer = 0, Optional blnPayRemoveTF As Boolean = False) As String
        Dim strResult As String = ""
        Try
            ' Code table: credit approval A1, credit cancel B1, cash approval C1, cash cancel D1.
            If blnCreditDiv Then
                If blnReqDiv Then
                    strCode = "A1"
                Else
                    strCode = "B1"
                End If
            Else
                If blnReqDiv Then
                    strCode = "C1"
                Else
                    strCode = "D1"
                End If
            End If

            intInstallment = Installment
            intConsumer = Consumer
            intAmount = Amount
            intAmountTaxFree = AmountTaxFree
            ' Worked VAT: an amount of 11,000 with nothing tax-free gives 11,000 / 11 = 1,000. An
            ' amount of 10,000 gives 909.09, which CInt rounds to 909. An amount of 11,000 with
            ' 1,100 tax-free gives 9,900 / 11 = 900.
            intVat = CInt((intAmount - intAmountTaxFree) / 11)

            ' The slip number comes from a database count; for example, 123 becomes
            ' "000000000123".
            strCount = fnGetKsNetCount.ToString.PadLeft(12, "0")

            Dim TxnData As String = ""

            ' New Byte(4096) allocates 4,097 bytes. The DLL writes the reply into this buffer.
            Dim ResData As Byte() = New Byte(4096) {}

            Dim result As Integer = 0

            Dim strError As String = String.Empty
            Dim strFiller As String = String.Empty

            ' Standard ASCII framing characters: STX (2), ETX (3), carriage return (13) and field
            ' separator (28).
            Dim STX As String = Convert.ToChar(2).ToString
            Dim ETX As String = Convert.ToChar(3).ToString
            Dim SMC As String = Convert.ToChar(13).ToString
            Dim SF As String = Convert.ToChar(28).ToString


            Dim ip As String = My.Settings.CONFIG_KSCAT_IP
            Dim port As Integer = My.Settings.CONFIG_KSCAT_PORT

            TxnData = ""
            TxnData &= STX    'STX
            If blnCreditDiv Then
                TxnData &= "IC"  '전문인증코드(고정:"IC"), 식별코드
            Else
                TxnData &= "HK"  '식별코드
            End If

            TxnData &= "01"                                 '전문종류(고정:"01")
            ' Approvals send "0200" and cancellations send "0420".
            If blnReqDiv Then
                TxnData &= "0200"                               '업무구분:0200/0220 (0400계열 대리점은 0200 승인번호)
            Else
                TxnData &= "0420"
            End If
            TxnData &= "N"                                  'Key-in Option ("N":정상)
            TxnData &= strKsPrintId                         '단말기번호(대리점ID)
            TxnData &= "    "                                       '지로코드(대리점배정:8자리)
            TxnData &= strCount                                     '전표번호
            TxnData &= " "                                          '전표번호보조
            TxnData &= "                    "                       '할부후방가맹점명(사용안함)
            TxnData &= "                    "                       '사입자등록번호
            TxnData &= " "                                          '세금계산서발행
            TxnData &= "################"                      '-신용정보
            TxnData &= "################"                      '-비밀번호정보
            TxnData &= "                                        "   '원거래정보(취소거래시사용)
            TxnData &= "                                     "      '예비
            TxnData &= SF
            ' Credit sends the installment count as two digits; 1 is sent as "00", and 3 becomes
            ' "03". Cash sends "0" followed by the consumer type on approval and "1" followed by
            ' it on cancel; for example, consumer 1 on cancel gives "11".
            If blnCreditDiv Then
                If intInstallment = 1 Then
                    TxnData &= "00"
                Else
                    TxnData &= intInstallment.ToString.PadLeft(2, "0")
                End If
            Else
                If blnReqDiv Then
                    TxnData &= "0" & intConsumer
                Else
                    TxnData &= "1" & intConsumer
                End If
            End If
            ' Each amount field is 12 zero-padded digits; for example, 11,000 becomes
            ' "000000011000".
            TxnData &= intAmount.ToString.PadLeft(12, "0")
            If blnCreditDiv Then
                TxnData &= "000000000000"             '봉사료
                TxnData &= intVat.ToString.PadLeft(12, "0")             '부가세(신용)
                TxnData &= "000000000000"             '첨가세(신용)
                TxnData &= intAmountTaxFree.ToString.PadLeft(12, "0")  '면세금액
            Else
                TxnData &= "000000000000"             '봉사료
                TxnData &= intVat.ToString.PadLeft(12, "0")             '부가세
                ' The cash supply value is the amount minus VAT; for example, 11,000 minus 1,000
                ' gives 10,000.
                TxnData &= (intAmount - intVat).ToString.PadLeft(12, "0")   '공급가액(현금)
                TxnData &= intAmountTaxFree.ToString.PadLeft(12, "0")  '면세금액

            End If
            TxnData &= "  "                                         '업종(현금IC)
            TxnData &= "                "                           '통화구분
            ' Blanks are sent only when both the approval number and the date are empty. Otherwise
            ' the number is right-padded to 12 characters and the date is appended as given.
            If strAuthNum.Length = 0 And strAuthDate.Length = 0 Then
                TxnData &= "            "                            '원거래고유번호
                TxnData &= "      "                                  '원거래일자(YYMMDD)
            Else
                TxnData &= strAuthNum.PadRight(12, " ")         '원거래고유번호
                TxnData &= strAuthDate                          '원거래일자(YYMMDD)
            End If

            ' Padding an empty string produces 163 spaces of filler.
            TxnData &= strFiller.PadLeft(163, " ")              '예비
            ' Up to 50,000 the configured sign type is sent, and an empty value becomes "X".
            ' Because that fallback is written back to the field, it also affects the signature
            ' block when printing. Above 50,000 the flag is always "F".
            If intAmount <= 50000 Then
                If strKsSignType.Length = 0 Then
                    strKsSignType = "X"
                End If
                TxnData &= strKsSignType
            Else
                TxnData &= "F"                                          '서명구분
            End If

            TxnData &= ETX
            TxnData &= SMC

            ' A four-digit length of everything built so far is placed in front of the STX; for
            ' example, 412 characters give "0412". The length counts characters, and ReqAppr
            ' receives the length of the prefixed string.
            TxnData = String.Format("{0:0000}", TxnData.Length) & TxnData

            result = ReqAppr(ResData, ip, port, TxnData, TxnData.Length, False)

            ' The whole buffer, including unused trailing bytes, is decoded for the database log.
            Dim strResult_Detail = myEncode.GetString(ResData, 0, ResData.Length)

            ' Clearing these first stops a failed or partial reply from leaving the previous
            ' transaction's approval data in place for logging or printing.
            strResultAuthDateFull = ""
            strResultAuthDate = ""
            strResultAuthNum = ""
            strResultVanTR = ""
            strResultCreditComFull = ""
            strResultCreditCom = ""
            strResultCreditNum = ""
            strResultError = ""
            strResultErrorMsg = ""

            ' Reply layout by byte offset: status at 40 ("O" means accepted), result code at
            ' 41–44, date and time at 49–60 (the first six are the date), approval number at
            ' 94–105 and transaction number at 106–125. Credit replies add two issuer names at 143
            ' and 161. Both kinds take the card number from 336–351. A failure reads its code at
            ' 41 and a 16-byte message at 62.
            If result > 0 Then
                strResStatus = myEncode.GetString(ResData, 40, 1).Trim
                strResResult = myEncode.GetString(ResData, 41, 4).Trim
                If strResStatus = "O" And strResResult = "0000" Then
                    strResultAuthDateFull = myEncode.GetString(ResData, 49, 12).Trim
                    strResultAuthDate = myEncode.GetString(ResData, 49, 6).Trim
                    strResultAuthNum = myEncode.GetString(ResData, 94, 12).Trim
                    strResultVanTR = myEncode.GetString(ResData, 106, 20).Trim
                    If blnCreditDiv Then
                        strResultCreditComFull = myEncode.GetString(ResData, 143, 16).Trim
                        strResultCreditCom = myEncode.GetString(ResData, 161, 16).Trim
                        strResultCreditNum = myEncode.GetString(ResData, 336, 16).Trim
                    Else
                        strResultCreditNum = myEncode.GetString(ResData, 336, 16).Trim
                    End If
                Else
                    strResultError = myEncode.GetString(ResData, 41, 4).Trim
                    strResultErrorMsg = myEncode.GetString(ResData, 62, 16).Trim
                End If
            Else
                strResultError = myEncode.GetString(ResData, 41, 4).Trim
                strResultErrorMsg = myEncode.GetString(ResData, 62, 16).Trim
            End If
            ' Only a positive result is logged. Declined replies are logged as well as approvals,
            ' and @CancelKsCatKey links a cancellation to the record it reverses.
            Try
                If result > 0 Then
                    intKsCatKey = DBCONN.fnGetExecProcScalar(0, "CS_KSCAT_INSERT",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                            New SqlClient.SqlParameter("@KsCode", strCode),
                                            New SqlClient.SqlParameter("@KsAmount", intAmount.ToString),
                                            New SqlClient.SqlParameter("@KsAmountTaxFree", intAmountTaxFree.ToString),
                                            New SqlClient.SqlParameter("@KsVat", intVat.ToString),
                                            New SqlClient.SqlParameter("@KsCatReq", TxnData),
                                            New SqlClient.SqlParameter("@KsCatRes", strResult_Detail),
                                            New SqlClient.SqlParameter("@ResultAuthDateFull", strResultAuthDateFull),
                                            New SqlClient.SqlParameter("@ResultAuthDate", strResultAuthDate),
                                            New SqlClient.SqlParameter("@ResultAuthNum", strResultAuthNum),
                                            New SqlClient.SqlParameter("@ResultVanTR", strResultVanTR),
                                            New SqlClient.SqlParameter("@ResultError", strResultError),
                                            New SqlClient.SqlParameter("@ResultErrorMsg", strResultErrorMsg),
                                            New SqlClient.SqlParameter("@Installment", intInstallment.ToString),
                                            New SqlClient.SqlParameter("@Consumer", intConsumer.ToString),
                                            New SqlClient.SqlParameter("@Count", strCount),
                                            New SqlClient.SqlParameter("@ResultCreditComFull", strResultCreditComFull),
                                            New SqlClient.SqlParameter("@ResultCreditCom", strResultCreditCom),
                                            New SqlClient.SqlParameter("@ResultCreditNum", strResultCreditNum),
                                            New SqlClient.SqlParameter("@CancelKsCatKey", intCancelKsCatKey),
                                            New SqlClient.SqlParameter("@PayRemoveTF", blnPayRemoveTF)
                        )
                    ' Success needs both a positive record key and a result code of "0000" or
                    ' "OK". For example, key 57 for a credit approval returns "57:" followed by
                    ' the short issuer name, while cash returns "57:" with nothing after it.
                    If intKsCatKey > 0 Then
                        If strResResult = "0000" Or strResResult = "OK" Then
                            strResult = intKsCatKey.ToString & ":" & strResultCreditCom
                        ElseIf strResultError = "7979" Then
                            ShowMsg("결제실패: 아직 승인처리가 되지 않은 카드사입니다. 가맹점 승인 후 해당 카드사 결제가 가능합니다.", MsgBoxStyle.Exclamation)
                        ElseIf strResultError = "8326" Then
                            ShowMsg("결제실패: 신용카드 사용한도 초과로 결제를 진행할 수 없습니다.", MsgBoxStyle.Exclamation)
                        ElseIf strResultError = "8373" Then
                            ShowMsg("결제실패: 체크카드 잔액이 부족하여 결제를 진행할 수 없습니다.", MsgBoxStyle.Exclamation)
                        ElseIf strResultError = "8375" Then
                            ' Code 8375 is read by transaction type. On a credit cancel it means a
                            ' settled transaction cannot be cancelled; otherwise it means the
                            ' terminal is not registered.
                            If strCode.ToUpper = "B1" Then
                                ShowMsg("취소실패: 입금처리가 완료된 거래의 임의 취소를 할 수 없습니다. 해당 카드로사로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                            Else
                                ShowMsg("결제실패: 등록되지 않은 카드 단말기입니다. 대리점으로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                            End If
                        ElseIf strResultError = "8418" Then
                            ShowMsg("결제실패: 사용할 수 없는 카드입니다.", MsgBoxStyle.Exclamation)
                        Else
                            ShowMsg("결제실패: " & strResultErrorMsg, MsgBoxStyle.Exclamation)
                        End If
                    Else
                        ShowMsg("결제실패: DB 입력을 할 수 없습니다.", MsgBoxStyle.Exclamation)
                    End If
                ElseIf result = 0 Then
                    ShowMsg("KSCAT 서비스가 시작되지 않았습니다.", MsgBoxStyle.Exclamation)
                ElseIf result = -10054 Then
                    If port = 27015 Then
                        ShowMsg("iTunes 등의 애플社 프로그램이 설치된 경우 통신을 할 수 없습니다." & vbCrLf & "해당 프로그램을 삭제하거나 KSCAT I/F 포트 및 엔트로FIT 통신 포트를 27015에서 27016으로 변경하시기 바랍니다.", MsgBoxStyle.Exclamation)
                    Else
                        ShowMsg("현재 설정한 통신 포트 " & port & "로의 통신이 불가합니다." & vbCrLf & "KSCAT I/F 포트 및 엔트로FIT 통신 포트를 다른 포트 번호로 변경하시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If
                Else
                    ' Other failures fall back to "unknown error (result = n)" when no message
                    ' could be parsed.
                    If strResultErrorMsg.Trim.Length = 0 Then
                        strResultErrorMsg = "알 수 없는 오류 (result = " & result & ")"
                    End If
                    ShowMsg("결제실패: " & strResultErrorMsg, MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                ' The report includes the request and the reply to help diagnosis. The return
                ' value stays empty.
                FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnKsNetReq", ex, TxnData & vbCrLf & "---" & vbCrLf & strResult_Detail)
            End Try
        Catch ex As Exception
            ' A failure to load the DLL is recognised by the library name appearing in the
            ' exception message and is shown as the module not being installed.
            If InStr(ex.Message, "ksnetcomm.dll") > 0 Then
                ShowMsg("결제실패: KSNET 모듈이 설치되지 않았습니다. 엔트로FIT을 재설치하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Else
                FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnKsNetReq", ex)
            End If
        End Try
        Return strResult
    End Function

    ''' <summary>
    ''' Prints without contacting the terminal. The caller supplies the code (X1 and Y1 get a plain
    ''' receipt title), the amounts and the date, and VAT is recomputed as in fnKsNetReq. Approval
    ''' number, card number and slip number keep whatever this instance already holds.
    ''' </summary>
    Public Function fnKsNetPrintWithoutTran(ByVal Code As String, ByVal Amount As Long, ByVal AmountTaxFree As Long, ByVal ResultAuthDateFull As String) As Boolean
        strCode = Code
        intAmount = Amount
        intAmountTaxFree = AmountTaxFree
        intVat = CInt((intAmount - intAmountTaxFree) / 11)
        strResultAuthDateFull = ResultAuthDateFull
        Return fnKsNetPrint()
    End Function

    ''' <summary>
    ''' Prints from the shared fields, so fnKsNetReq, fnInitRePrintInfo or fnKsNetPrintWithoutTran
    ''' must run first. It returns False when the port lookup fails, the port will not open or an
    ''' exception occurs, and True otherwise.
    ''' </summary>
    Public Function fnKsNetPrint() As Boolean

        ' fnGetKsCatPort always returns "port:baud" and gives "0:0" on failure, so the
        ' greater-than-zero check below is what catches a failed lookup. The split parts are
        ' converted to Integer implicitly.
        Dim strUseKsCatPort As String = fnGetKsCatPort()
        Dim intKsCatPort As Integer = 0
        Dim intKsCatBaudRate As Integer = 0
        If strUseKsCatPort.Length > 0 Then
            intKsCatPort = strUseKsCatPort.Split(":")(0)
            intKsCatBaudRate = strUseKsCatPort.Split(":")(1)
        End If

        If intKsCatPort > 0 And intKsCatBaudRate > 0 Then
            Try
                ' The serial port must be set before CATAsyncOpen opens it.
                Call CATSerialPort(intKsCatPort, intKsCatBaudRate)

                Dim strText As String = ""
                Dim strTextRight As String = ""
                Dim intTextRightCnt As Integer = 0
                If CATAsyncOpen(WinPtr) = 0 Then

                    Dim iCntPrint As Integer = 0
                    ' Pass 0 is the merchant copy and prints only when blnKsPrintComTF is set;
                    ' pass 1 is the customer copy and always prints. Each pass ends with line
                    ' feeds and a paper cut, so the copies come out as separate slips.
                    For iCntPrint = 0 To 1

                        If (iCntPrint = 0 And blnKsPrintComTF) Or (iCntPrint = 1) Then

                            ' Title by code. Cash codes print a title only for consumer type 0
                            ' (income deduction) or 1 (expense proof), so other values print none.
                            ' Size 7 is laid out on half the width by getCenter.
                            Select Case strCode.ToUpper
                                Case "A1"
                                    CATAsyncPrintString(getCenter("신용승인", 7), 7)
                                Case "B1"
                                    CATAsyncPrintString(getCenter("신용취소", 7), 7)
                                Case "C1"
                                    If intConsumer = 0 Then
                                        CATAsyncPrintString(getCenter("현금승인(소득공제)", 7), 7)
                                    ElseIf intConsumer = 1 Then
                                        CATAsyncPrintString(getCenter("현금승인(지출증빙)", 7), 7)
                                    End If
                                Case "D1"
                                    If intConsumer = 0 Then
                                        CATAsyncPrintString(getCenter("현금취소(소득공제)", 7), 7)
                                    ElseIf intConsumer = 1 Then
                                        CATAsyncPrintString(getCenter("현금취소(지출증빙)", 7), 7)
                                    End If
                                Case "X1", "Y1"
                                    CATAsyncPrintString(getCenter("영수증", 7), 7)
                            End Select

                            CATAsyncPrintLineFeed(1)
                            CATAsyncPrintString(getText(strKsComTitle, "", 1), 1)

                            ' The right-hand tag marks which copy is being printed.
                            If iCntPrint = 0 Then
                                strTextRight = "[가맹점용]"
                            Else
                                strTextRight = "[고객용]"
                            End If
                            CATAsyncPrintString(getText("대  표 : " & strKsComName, strTextRight, 1), 1)
                            CATAsyncPrintString(getText("사업자 : " & strKsComNum, "T. " & strKsComTel, 1), 1)
                            CATAsyncPrintString(getText("주  소 : " & strKsComAddr, "", 1), 1)

                            CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)

                            ' The column header prints only when some item source is non-empty,
                            ' and only at widths 48 or 42.
                            If strProductTitle.Length > 0 Or arList.Count > 0 Or lvList.Items.Count > 0 Then
                                If intMaxTextCnt = 48 Then
                                    CATAsyncPrintString(getText("           상품명             수량          금액", "", 1), 1)
                                ElseIf intMaxTextCnt = 42 Then
                                    CATAsyncPrintString(getText("         상품명           수량        금액", "", 1), 1)
                                End If
                            End If

                            ' Only one item source is printed, in this order of priority: product
                            ' title, then ArrayList, then ListView.
                            If strProductTitle.Length > 0 Then
                                CATAsyncPrintLineFeed(1)
                                Try

                                    ' The title is cut to 12 characters in the field itself, so
                                    ' the second copy receives the already shortened text. For an
                                    ' amount of 11,000: "11,000" is 6 characters, 15 − 6 − 1 = 8
                                    ' spaces, giving "1" plus 8 spaces plus "11,000", 15
                                    ' characters in all.
                                    If strProductTitle.Length > 12 Then
                                        strProductTitle = strProductTitle.Substring(0, 12)
                                    End If
                                    strTextRight = RcUserLib.fnFormatComma(intAmount)
                                    intTextRightCnt = 15 - strTextRight.Length - 1
                                    If intTextRightCnt < 0 Then
                                        intTextRightCnt = 0
                                    End If
                                    strTextRight = "1" & Space(intTextRightCnt) & strTextRight

                                    CATAsyncPrintString(getText(strProductTitle, strTextRight, 1), 1)

                                    CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                                Catch ex As Exception
                                    FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnKsNetPrint", ex, strProductTitle)
                                End Try
                            ElseIf arList.Count > 0 Then
                                CATAsyncPrintLineFeed(1)
                                '----------------------------------------------------------
                                For Each rCode As RcCode In arList
                                    Try
                                        Dim drTmp As DataRow = rCode.fnCode(COLUMN_RCCODE)
                                        strText = rCode.fnCode(COLUMN_NAME)

                                        If strText.Length > 12 Then
                                            strText = strText.Substring(0, 12)
                                        End If
                                        strTextRight = RcUserLib.fnFormatComma(rCode.fnCode(COLUMN_PRICE))
                                        intTextRightCnt = 15 - strTextRight.Length - rCode.fnCode(COLUMN_COUNT).ToString.Length
                                        If intTextRightCnt < 0 Then
                                            intTextRightCnt = 0
                                        End If
                                        strTextRight = rCode.fnCode(COLUMN_COUNT).ToString & Space(intTextRightCnt) & strTextRight

                                        CATAsyncPrintString(getText(strText, strTextRight, 1), 1)
                                    Catch ex As Exception
                                        FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnKsNetPrint", ex, rCode.fnCode(COLUMN_NAME))
                                    End Try
                                Next
                                '-----------------------------------------------------------
                                CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                            ElseIf lvList.Items.Count > 0 Then
                                CATAsyncPrintLineFeed(1)
                                '----------------------------------------------------------
                                For Each item As ListViewItem In lvList.Items
                                    Try
                                        Dim rCode As RcCode = RcCode.fnCtype(item.Tag)
                                        strText = rCode.fnText

                                        If strText.Length > 12 Then
                                            strText = strText.Substring(0, 12)
                                        End If
                                        ' The printed price is column 2 minus columns 12 and 13,
                                        ' and the count comes from column 1.
                                        strTextRight = RcUserLib.fnFormatComma(CInt(rCode.fnCode(2)) - CInt(rCode.fnCode(12)) - CInt(rCode.fnCode(13)))

                                        intTextRightCnt = 15 - strTextRight.Length - rCode.fnCode(1).ToString.Length
                                        If intTextRightCnt < 0 Then
                                            intTextRightCnt = 0
                                        End If
                                        strTextRight = rCode.fnCode(1) & Space(intTextRightCnt) & strTextRight

                                        CATAsyncPrintString(getText(strText, strTextRight, 1), 1)
                                        rCode = Nothing
                                    Catch ex As Exception
                                        FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnKsNetPrint", ex, RcCode.fnCtype(item.Tag).fnText)
                                    End Try
                                Next
                                '-----------------------------------------------------------
                                CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                            End If

                            strTextRight = ""
                            ' Cancellation codes B1, D1 and Y1 put a minus sign before the
                            ' tax-free amount, the VAT and the total. Tax-free and VAT lines are
                            ' left out when they are zero, and the total prints at size 2, which
                            ' is laid out on half the width.
                            If strCode = "B1" Or strCode = "D1" Or strCode = "Y1" Then
                                strTextRight = "-"
                            End If
                            If intAmountTaxFree > 0 Then
                                CATAsyncPrintString(getText("면세금액", strTextRight & RcUserLib.fnFormatComma(intAmountTaxFree), 1), 1)
                            End If
                            If intVat > 0 Then
                                CATAsyncPrintString(getText("부가세액", strTextRight & RcUserLib.fnFormatComma(intVat), 1), 1)
                            End If
                            CATAsyncPrintString(getText("합계", strTextRight & RcUserLib.fnFormatComma(intAmount), 2), 2)

                            CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)

                            ' Credit only: the full issuer name, then the installment text, which
                            ' is lump sum, or "N months" when the count is above 1.
                            If strCode = "A1" Or strCode = "B1" Then
                                CATAsyncPrintString(getText(strResultCreditComFull, "", 2), 2)

                                strTextRight = "일시불"
                                If intInstallment > 1 Then
                                    strTextRight = intInstallment & "개월 할부"
                                End If
                            End If
                            If strResultCreditNum.Length > 0 Then
                                CATAsyncPrintString(getText("카드번호 : " & strResultCreditNum, strTextRight, 1), 1)
                            End If

                            ' A 12-character yyMMddHHmmss value is expanded to 20yy-MM-dd
                            ' HH:mm:ss. Any other length is printed unchanged.
                            strTextRight = strResultAuthDateFull
                            If strResultAuthDateFull.Length = 12 Then
                                strTextRight = "20" & strTextRight.Substring(0, 2) & "-" & strTextRight.Substring(2, 2) & "-" & strTextRight.Substring(4, 2) & " " & strTextRight.Substring(6, 2) & ":" & strTextRight.Substring(8, 2) & ":" & strTextRight.Substring(10, 2)
                            End If
                            CATAsyncPrintString(getText("거래일시 : " & strTextRight, "", 1), 1)

                            If strResultAuthNum.Length > 0 Then
                                CATAsyncPrintString(getText("승인번호 : " & strResultAuthNum, "", 1), 1)
                            End If
                            If strResultVanTR.Length > 0 Then
                                CATAsyncPrintString(getText("거래번호 : " & strResultVanTR, "", 1), 1)
                            End If

                            If strCount.Length > 0 Then
                                CATAsyncPrintString(getText("전표번호 : " & strCount, "", 1), 1)
                            End If
                            If strKsPrintId.Length > 0 Then
                                CATAsyncPrintString(getText("단 말 기 : " & strKsPrintId, "", 1), 1)
                            End If

                            ' The refund note, point section and barcode appear only on the
                            ' customer copy of an approval (A1 or C1). The receipt message appears
                            ' on every customer copy.
                            If iCntPrint = 1 Then
                                If strCode = "A1" Or strCode = "C1" Then
                                    If KsPrintRefundMent.Length > 0 Then
                                        CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                                        CATAsyncPrintString(getText(KsPrintRefundMent, "", 1), 1)
                                    End If

                                    ' The point section needs the option on, not a reprint, a
                                    ' member, and a non-zero balance, earned amount or used
                                    ' amount. The running total is the balance loaded at
                                    ' construction plus points earned minus points used; for
                                    ' example, 1,000 + 50 − 200 = 850.
                                    If blnKsPrintPointTF And Not blnRePrintTF Then
                                        If intMemberKey > 0 Then
                                            If intMemberPoint > 0 Or intPointDeposit > 0 Or intPointUse > 0 Then
                                                CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                                                CATAsyncPrintString(getText("[포인트 정보]", "", 1), 1)
                                                CATAsyncPrintString(getText("고 객 명 : " & strMemberName & IIf(strMemberNo.Length > 0, " (" & strMemberNo & ")", ""), "", 1), 1)

                                                If intPointDeposit > 0 Then
                                                    CATAsyncPrintString(getText("발    생 : " & RcUserLib.fnFormatComma(intPointDeposit).PadLeft(10, " ") & "P", "", 1), 1)
                                                End If
                                                If intPointUse > 0 Then
                                                    CATAsyncPrintString(getText("사    용 : " & RcUserLib.fnFormatComma(intPointUse).PadLeft(10, " ") & "P", "", 1), 1)
                                                End If
                                                If intPointDeposit > 0 Or intPointUse > 0 Then
                                                    CATAsyncPrintString(getText("누    적 : " & RcUserLib.fnFormatComma((intMemberPoint + intPointDeposit - intPointUse)).PadLeft(10, " ") & "P", "", 1), 1)
                                                End If

                                            End If
                                        End If
                                    End If

                                    ' Barcode type 1 prints the member's card number and type 2
                                    ' prints the mobile number. Each type requires that value to
                                    ' be non-empty, and other types print nothing.
                                    If blnKsPrintBarCodeTF Then
                                        If (intKsPrintBarCodeType = 1 And strCardNumber.Length > 0) Or (intKsPrintBarCodeType = 2 And strMemberMobile.Length > 0) Then
                                            CATAsyncPrintLineFeed(1)
                                            CATAsyncPrintBarCode(Text.Encoding.GetEncoding(949).GetBytes(IIf(intKsPrintBarCodeType = 1, strCardNumber, strMemberMobile)))
                                        End If
                                    End If

                                End If
                                If KsPrintReceiptMent.Length > 0 Then
                                    CATAsyncPrintLineFeed(1)
                                    CATAsyncPrintString(getCenter(KsPrintReceiptMent, 1), 1)
                                End If
                            Else
                                ' Signature block on the merchant copy of credit codes. At or
                                ' under 50,000 with sign type "X", only the no-signature note
                                ' prints. Otherwise sign.bmp is looked for in three folders in
                                ' turn; if found the image prints, and if not an
                                ' electronic-signature-slip label prints instead.
                                If strCode = "A1" Or strCode = "B1" Then
                                    If intAmount <= 50000 And strKsSignType = "X" Then
                                        CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                                        CATAsyncPrintString(getText("(무서명거래)", "", 1), 1)
                                    Else
                                        CATAsyncPrintString(getText(StrDup(intMaxTextCnt, "-"), "", 1), 1)
                                        CATAsyncPrintString(getText("서명", "", 1), 1)

                                        strTextRight = "C:\KSCAT\sign.bmp"
                                        If Not System.IO.File.Exists(strTextRight) Then
                                            strTextRight = "C:\Program Files (x86)\KSCAT\sign.bmp"
                                            If Not System.IO.File.Exists(strTextRight) Then
                                                strTextRight = "C:\Program Files\KSCAT\sign.bmp"
                                            End If
                                        End If
                                        If System.IO.File.Exists(strTextRight) Then
                                            CATAsyncPrintString(getText("서명", "", 1), 1)
                                            CATAsyncPrintImage(Text.Encoding.GetEncoding(949).GetBytes(strTextRight), 3, 1)
                                        Else
                                            CATAsyncPrintString(getText("전자서명전표", "", 1), 1)
                                        End If

                                    End If
                                End If
                            End If

                            ' An empty left side makes getText right-align the payer name.
                            If strPayUserName.Length > 0 Then
                                CATAsyncPrintString(getText("", "수납 " & strPayUserName, 1), 1)
                            End If

                            CATAsyncPrintLineFeed(3)
                            CATAsyncPrintPaperCut()
                        End If

                    Next
                Else
                    ' If the port fails to open, the Finally still calls CATAsyncClose before
                    ' False is returned.
                    ShowMsg("단말기 포트를 열지 못하였습니다.", MsgBoxStyle.Exclamation)
                    Return False
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnPrint", ex)
                Return False
            Finally
                Call CATAsyncClose()
            End Try
        Else
            ShowMsg("단말기 통신 정보를 가져오지 못하였습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Left-pads text so it sits centred. Sizes 1 and 5 use the full width and cut over-long text
    ''' to 24 characters; other sizes use half the width and cut to 12. Example: a three-character
    ''' Hangul title is 6 bytes at size 7, so (21 − 6) / 2 = 7.5, which becomes 8 when the Double is
    ''' assigned to an Integer.
    ''' </summary>
    Private Function getCenter(ByVal txt As String, ByVal size As Integer) As Byte()
        ' Widths are measured with Encoding.Default, but the bytes returned are code page 949. The
        ' layout is correct only where the two count characters alike.
        Dim byteTxt_cnt As Integer = System.Text.Encoding.Default.GetByteCount(txt)
        Dim intTmp As Integer = 0
        Try
            If size = 1 Or size = 5 Then
                If byteTxt_cnt > intMaxTextCnt Then
                    txt = txt.Substring(0, Math.Min(txt.Length, 24))
                    byteTxt_cnt = System.Text.Encoding.Default.GetByteCount(txt)
                End If
                intTmp = (intMaxTextCnt - byteTxt_cnt) / 2
                If intTmp < 0 Then
                    intTmp = 0
                End If
                txt = Space(intTmp) & txt
            Else
                If byteTxt_cnt > intMaxTextCnt / 2 Then
                    txt = txt.Substring(0, Math.Min(txt.Length, 12))
                    byteTxt_cnt = System.Text.Encoding.Default.GetByteCount(txt)
                End If
                intTmp = (intMaxTextCnt / 2 - byteTxt_cnt) / 2
                If intTmp < 0 Then
                    intTmp = 0
                End If
                txt = Space(intTmp) & txt
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_KSNET:getCenter", ex)
        End Try

        Return System.Text.Encoding.GetEncoding(949).GetBytes(txt)
    End Function

    ''' <summary>
    ''' Puts txtLeft at the left and txtRight at the right of one line. An empty right side returns
    ''' the left text untouched. Example at size 2: a two-character Hangul label (4 bytes) and
    ''' "11,000" (6 bytes) get 21 − 4 − 6 = 11 spaces. Text that is too long has both sides cut to
    ''' 12 characters, or to 6 for half-width sizes.
    ''' </summary>
    Private Function getText(ByVal txtLeft As String, ByVal txtRight As String, ByVal size As Integer) As Byte()
        Dim byteTxt1_cnt As Integer
        Dim byteTxt2_cnt As Integer
        Dim intTmp As Integer = 0
        Dim txt As String = ""

        byteTxt1_cnt = System.Text.Encoding.Default.GetByteCount(txtLeft)
        byteTxt2_cnt = System.Text.Encoding.Default.GetByteCount(txtRight)
        Try
            If txtRight.Length = 0 Then
                txt = txtLeft
            Else
                If size = 1 Or size = 5 Then
                    If byteTxt1_cnt + byteTxt2_cnt > intMaxTextCnt Then
                        txtLeft = txtLeft.Substring(0, Math.Min(txtLeft.Length, 12))
                        txtRight = txtRight.Substring(0, Math.Min(txtRight.Length, 12))
                        byteTxt1_cnt = System.Text.Encoding.Default.GetByteCount(txtLeft)
                        byteTxt2_cnt = System.Text.Encoding.Default.GetByteCount(txtRight)
                    End If
                    intTmp = intMaxTextCnt - byteTxt1_cnt - byteTxt2_cnt
                    If intTmp < 0 Then
                        intTmp = 0
                    End If
                    txt = txtLeft & Space(intTmp) & txtRight
                Else
                    If byteTxt1_cnt + byteTxt2_cnt > intMaxTextCnt / 2 Then
                        txtLeft = txtLeft.Substring(0, Math.Min(txtLeft.Length, 6))
                        txtRight = txtRight.Substring(0, Math.Min(txtRight.Length, 6))
                        byteTxt1_cnt = System.Text.Encoding.Default.GetByteCount(txtLeft)
                        byteTxt2_cnt = System.Text.Encoding.Default.GetByteCount(txtRight)
                    End If
                    intTmp = intMaxTextCnt / 2 - byteTxt1_cnt - byteTxt2_cnt
                    If intTmp < 0 Then
                        intTmp = 0
                    End If
                    txt = txtLeft & Space(intTmp) & txtRight
                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_KSNET:getText", ex)
        End Try

        Return System.Text.Encoding.GetEncoding(949).GetBytes(txt)
    End Function
    ''' <summary>
    ''' Loads a stored transaction so fnKsNetPrint can reprint it. The reprint flag is set only when
    ''' a row is found, so an unknown key leaves every field as it was. When several rows come back,
    ''' the last one wins.
    ''' </summary>
    Public Sub fnInitRePrintInfo(ByVal KsCatKey As Integer)
        Try
            Dim dt As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_KSCAT_SELECT",
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                        New SqlClient.SqlParameter("@KsCatKey", KsCatKey)
                    )
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    blnRePrintTF = True
                    strCode = dr("KsCode")
                    strCount = dr("Count")
                    intInstallment = dr("Installment")
                    intConsumer = dr("Consumer")
                    intAmount = dr("KsAmount")
                    intAmountTaxFree = dr("KsAmountTaxFree")
                    intVat = dr("KsVat")
                    strResultAuthDateFull = dr("ResultAuthDateFull")
                    strResultAuthDate = dr("ResultAuthDate")
                    strResultAuthNum = dr("ResultAuthNum")
                    strResultAuthNum = dr("ResultAuthNum")
                    strResultVanTR = dr("ResultVanTR")
                    strResultCreditComFull = dr("ResultCreditComFull")
                    strResultCreditCom = dr("ResultCreditCom")
                    strResultCreditNum = dr("ResultCreditNum")
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnInitRePrintInfo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the terminal service for its printer port. The query body is "S2", "R", ETX and CR, 5
    ''' characters, so the prefix is "0005", and here STX goes in front of the length. A "0000" code
    ''' at reply offset 7 means the port is at 12 (2 bytes) and the baud rate at 14 (6 bytes). For
    ''' example, a reply with "03" and "115200" returns "03:115200", and a missing value becomes
    ''' "0".
    ''' </summary>
    Private Function fnGetKsCatPort() As String
        Dim result As String = ""
        Dim ResData As Byte() = New Byte(4096) {}

        Dim result_Int As Integer = 0

        Dim strError As String = String.Empty
        Dim strFiller As String = String.Empty

        Dim STX As String = Convert.ToChar(2).ToString
        Dim ETX As String = Convert.ToChar(3).ToString
        Dim SMC As String = Convert.ToChar(13).ToString
        Dim SF As String = Convert.ToChar(28).ToString

        Dim encKs As System.Text.Encoding = System.Text.Encoding.GetEncoding("ks_c_5601-1987")

        Dim TxnData As String = ""
        Dim ip As String = My.Settings.CONFIG_KSCAT_IP
        Dim port As Integer = My.Settings.CONFIG_KSCAT_PORT

        TxnData = ""
        TxnData &= "S2"
        TxnData &= "R"
        TxnData &= ETX
        TxnData &= SMC
        TxnData = String.Format("{0:0000}", TxnData.Length) & TxnData
        TxnData = STX & TxnData
        result_Int = ReqAppr(ResData, ip, port, TxnData, TxnData.Length, False)

        Dim strPort_result As String = ""
        Dim strPort_baud As String = ""
        If result_Int > 0 Then
            If encKs.GetString(ResData, 7, 4).Trim = "0000" Then
                strPort_result = encKs.GetString(ResData, 12, 2).Trim
                strPort_baud = encKs.GetString(ResData, 14, 6).Trim
            End If
        End If
        If strPort_result.Length = 0 Then
            strPort_result = "0"
        End If
        If strPort_baud.Length = 0 Then
            strPort_baud = "0"
        End If
        Return strPort_result & ":" & strPort_baud
    End Function
    ''' <summary>
    ''' Reads a count from CS_KSCAT_SELECT_COUNT to use as the next slip number. It returns 0 when
    ''' the query fails, after reporting the error.
    ''' </summary>
    Public Function fnGetKsNetCount() As Integer
        Dim intResult As Integer = 0
        Try
            intResult = DBCONN.fnGetExecProcScalar(0, "CS_KSCAT_SELECT_COUNT",
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                    )
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_KSNET:fnGetKsNetCount", ex)
        End Try

        Return intResult
    End Function

    ''' <summary>
    ''' Loads the shop header, messages and print options. When no row is found the defaults stay,
    ''' and when several rows come back the last one wins.
    ''' </summary>
    Private Sub sbUpdateInfo_Company()
        ' 회사정보 가져오기
        Try
            Dim dt As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_USER_KSCAT_SELECT",
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                    )
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    strKsComTitle = dr("KsComTitle").ToString
                    strKsComName = dr("KsComName").ToString
                    strKsComNum = dr("KsComNum").ToString
                    strKsComTel = dr("KsComTel").ToString
                    strKsComAddr = dr("KsComAddr").ToString
                    KsPrintRefundMent = dr("KsPrintRefundMent").ToString
                    KsPrintReceiptMent = dr("KsPrintReceiptMent").ToString
                    blnKsPrintComTF = dr("KsPrintComTF")
                    blnKsPrintMemberTF = dr("KsPrintMemberTF")
                    blnKsPrintPayServiceTF = dr("KsPrintPayServiceTF")
                    blnKsPrintPointTF = dr("KsPrintPointTF")
                    blnKsPrintBarCodeTF = dr("KsPrintBarCodeTF")
                    intKsPrintBarCodeType = dr("KsPrintBarCodeType")
                    strKsSignType = dr("KsSignType").ToString
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("PrintReceipt:sbUpdateInfo_Company", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the member's number, name, point balance, mobile and card number for the key set in
    ''' the constructor. The point value goes through ToString and is then converted implicitly to
    ''' Integer.
    ''' </summary>
    Private Sub sbUpdateInfo_Member()
        Try
            Dim dt As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                        New SqlClient.SqlParameter("@MemberKey", intMemberKey)
                    )
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    strMemberNo = dr("MemberNo").ToString
                    strMemberName = dr("MemberName").ToString
                    intMemberPoint = dr("MemberPoint").ToString
                    strMemberMobile = dr("Mobile").ToString
                    strCardNumber = dr("CardNumber").ToString
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_KSNET:sbUpdateInfo_Member", ex)
        End Try
    End Sub
End Class
