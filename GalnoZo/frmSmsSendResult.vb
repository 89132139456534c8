' Shows the result of an SMS send and logs it. The constructor stores the success count, the
' amount used and six failure counts, one per failure reason. The Load handler then writes each
' value, comma-grouped, into its text box and adds work-log entries. The fields are assigned only
' in the constructor, so every value is fixed before Load reads it.
Imports RiverControl

Public Class frmSmsSendResult

    ''' <summary>
    ''' Label put in front of the success work-log message.
    ''' </summary>
    Dim strMsgType As String = ""
    Dim intSuccess as Integer = 0
    Dim intUseMoney As Integer = 0
    Dim intErrorNumber As Integer = 0
    Dim intErrorMoney As Integer = 0
    Dim intErrorLimit As Integer = 0
    Dim intErrorSender as Integer = 0
    Dim intErrorNameAuth As Integer = 0
    Dim intErrorEtc as Integer = 0

    ''' <summary>
    ''' The arguments are only stored here; nothing is shown or logged until the form's Load event.
    ''' </summary>
    Public Sub New(MsgType as String, Success as Integer, UseMoney As Integer, ErrorNumber As Integer, ErrorMoney As Integer, ErrorLimit As Integer, ErrorSender As Integer, ErrorNameAuth as Integer, ErrorEtc as Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        strMsgType = MsgType

        intSuccess = Success
        intUseMoney = UseMoney
        intErrorNumber = ErrorNumber
        intErrorMoney = ErrorMoney
        intErrorLimit = ErrorLimit
        intErrorSender = ErrorSender
        intErrorNameAuth = ErrorNameAuth
        intErrorEtc = ErrorEtc
    End Sub

    Private Sub frmSmsSendResult_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtSuccess.Text = RcUserLib.fnFormatComma(CStr(intSuccess))
        ' The fail total is the sum of the six reason counts, e.g. 2 invalid numbers plus 1
        ' unregistered sender number shows 3.
        txtFail.text = RcUserLib.fnFormatComma(CStr(intErrorNumber + intErrorMoney + intErrorLimit + intErrorSender + intErrorNameAuth + intErrorEtc))
        txtUseMoney.text = RcUserLib.fnFormatComma(CStr(intUseMoney))
        ' The SMS balance is read from FUNC_SMS when the form loads; the caller does not pass it
        ' in.
        txtSmsMoney.text = RcUserLib.fnFormatComma(CStr(FUNC_SMS.fnGetSmsMoney))

        txtErrorNumber.text = RcUserLib.fnFormatComma(CStr(intErrorNumber))
        txtErrorMoney.text = RcUserLib.fnFormatComma(CStr(intErrorMoney))
        txtErrorLimit.text = RcUserLib.fnFormatComma(CStr(intErrorLimit))
        txtErrorSender.text = RcUserLib.fnFormatComma(CStr(intErrorSender))
        txtErrorNameAuth.text = RcUserLib.fnFormatComma(CStr(intErrorNameAuth))
        txtErrorEtc.text = RcUserLib.fnFormatComma(CStr(intErrorEtc))

        ' A count of zero writes no log entry. The success entry includes the count, e.g. 5 gives
        ' "(5건)", while each failure entry names only the reason and not how many failed.
        If intSuccess > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, strMsgType + " 메시지 전송(" + CStr(intSuccess) + "건)", 0)
        If intErrorNumber > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(잘못된번호)", 0)
        If intErrorMoney > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(잔액부족)", 0)
        If intErrorLimit > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(발송한도초과)", 0)
        If intErrorSender > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(미등록발신번호)", 0)
        If intErrorNameAuth > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(본인미인증)", 0)
        If intErrorEtc > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "메시지 전송 실패(기타)", 0)
    End Sub
End Class
