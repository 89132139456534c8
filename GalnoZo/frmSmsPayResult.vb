''' <summary>
''' Asks a customer to pay by sending a KakaoTalk message with a payment button, then waits for the
''' payment to show up in the database. The constructor stores the payment key, customer details and
''' payment URL. Load starts Timer1, and each tick polls the payment-check procedure. The form ends
''' with OK once payment is found, or Cancel after 120 ticks. The message button and the timer run
''' independently, so polling starts before any message is sent.
''' </summary>
Public Class frmSmsPayResult

    Dim intPayKey As Integer = 0
    Dim strUserName As String = ""
    Dim strUserMobile As String = ""
    Dim strProductName As String = ""
    Dim intPayPrice As Integer = 0
    Dim strPayReqUrl As String = ""

    ''' <summary>
    ''' Counts timer ticks since Load and is compared against 120 to stop waiting.
    ''' </summary>
    Dim intTryCount As Integer = 0

    Public Sub New(ByVal PayKey As Integer, ByVal UserName As String, ByVal UserMobile As String, ByVal ProductName As String, ByVal PayPrice As Integer, ByVal PayReqUrl As String)

        ' 디자이너에서 이 호출을 필요로 합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        intPayKey = PayKey
        strUserName = UserName
        strUserMobile = UserMobile
        strProductName = ProductName
        intPayPrice = PayPrice
        strPayReqUrl = PayReqUrl
    End Sub

    Private Sub frmSmsPayResult_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Start()
    End Sub

    Private Sub btnKakaoPayReq_Click(sender As Object, e As EventArgs) Handles btnKakaoPayReq.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strSMS As String = ""
            Dim dt As DataTable

            ' The message text includes the customer name, product and comma-formatted price. The
            ' payment link itself travels separately as the button URL parameter.
            strSMS = strUserName & " 고객님께서 엔트로FIT으로 요청하신 결제정보입니다." & vbNewLine & vbNewLine &
                            "▶결제정보" & vbNewLine &
                            "결제상품: " & strProductName & vbNewLine &
                            "결제금액: " & fnFormatComma(intPayPrice) & "원" & vbNewLine & vbNewLine &
                            "아래 결제하기를 눌러 결제를 진행하여 주세요." & vbNewLine &
                            "감사합니다."

            dt = fnGetExecProcSelectMsg("CO_SMS..SP_TALK_SEND_ADMIN",
                                        New SqlClient.SqlParameter("@TempCode", "C060"),
                                        New SqlClient.SqlParameter("@Phone", strUserMobile),
                                        New SqlClient.SqlParameter("@Message", strSMS),
                                        New SqlClient.SqlParameter("@Sender", ""),
                                        New SqlClient.SqlParameter("@ProjectKey", 31),
                                        New SqlClient.SqlParameter("@ButtonName", "결제하기"),
                                        New SqlClient.SqlParameter("@ButtonUrl", strPayReqUrl)
                                        )

            Call ShowMsg("카카오톡 메시지로 결제 정보가 전송되었습니다. 휴대폰에서 결제를 진행하여 주세요.", MsgBoxStyle.Information)
            ' Disabled only after a successful call, so a failed send leaves the button enabled
            ' for another try.
            btnKakaoPayReq.Enabled = False

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim intPayCheck As Integer

        Try
            intTryCount += 1

            ' The payment check still runs on the 120th tick, so a payment found on that same tick
            ' replaces Cancel with OK.
            If intTryCount = 120 Then
                DialogResult = DialogResult.Cancel
            End If

            intPayCheck = fnGetExecProcScalar(1, "CO_CALROFEN..CS_PAY_SELECT_PAYCHECK",
                                              New SqlClient.SqlParameter("@ProjectKey", 31),
                                              New SqlClient.SqlParameter("@PayKey", intPayKey)
                                              )

            ' Any positive count from the scalar query counts as paid. Exceptions are swallowed,
            ' so a failed poll simply waits for the next tick.
            If intPayCheck > 0 Then
                DialogResult = DialogResult.OK
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
