' Shows a product's payment details in a modal dialog and submits a payment request. The
' constructor stores buyer and product details, the Load handler fills the display and limits
' which payment methods can be chosen, and the method buttons set the method text that btnOk_Click
' sends. On confirm, a bank-deposit choice first opens frmSmsPayStep4 for receipt options;
' CS_PAY_INSERT then stores the request and returns a key, which for every other method is hashed,
' encrypted into a query string and opened as a web page. The caller sets LimitIdx and PayOption
' before showing the form, because both go into the insert. After ShowDialog returns OK, the
' caller reads the results through the fn getters.
Imports RiverControl

Public Class frmSmsPayStep3
    Inherits GalnoZo.frm00ShowDialog

    Private strUserName As String = ""
    Private strUserMobile As String = ""
    Private strUserEmail As String = ""
    Private strProductCode As String = ""
    Private strProductName As String = ""
    Private intPayPrice As Integer = 0
    ''' <summary>
    ''' Starts at the text set by btnPayMethod1, so card is the method sent if no method button is
    ''' clicked.
    ''' </summary>
    Private strPayMethod As String = "카드"
    Private blnBankingOnlyTF As Boolean = False
    ''' <summary>
    ''' Stays 0 until CS_PAY_INSERT returns a positive key in btnOk_Click.
    ''' </summary>
    Private intPayKey As Integer = 0
    ''' <summary>
    ''' Filled only after a successful insert with a method other than bank deposit, so it stays
    ''' empty for bank deposit.
    ''' </summary>
    Private strPayReqUrl As String = ""

    ''' <summary>
    ''' InitializeComponent runs first, and the values are only stored here; they reach the controls
    ''' in the Load handler.
    ''' </summary>
    Public Sub New(UserName As String, UserMobile As String, UserEmail As String, ProductCode As String, ProductName As String, PayPrice As Integer, Optional BankingOnlyTF As Boolean = False)
        InitializeComponent()

        strUserName = UserName
        strUserMobile = UserMobile
        strUserEmail = UserEmail
        strProductCode = ProductCode
        strProductName = ProductName
        intPayPrice = PayPrice
        blnBankingOnlyTF = BankingOnlyTF
    End Sub

    Private Sub frmSmsPayStep3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUserName.Text = strUserName
        txtUserMobile.Text = strUserMobile
        txtProductName.Text = strProductName
        txtPayPrice.Text = RcUserLib.fnFormatComma(intPayPrice) & "원 (VAT포함)"
        ' Must run before the banking-only branch, because it sets btnPayMethod5.Visible from the
        ' database and the branch below then forces it visible.
        update_info()
        If blnBankingOnlyTF Then
            btnPayMethod5.Visible = True
            ' Runs btnPayMethod5_Click, so the method becomes bank deposit and only button 5 shows
            ' as on, before the other four are disabled.
            btnPayMethod5.PerformClick()
            btnPayMethod1.Enabled = False
            btnPayMethod2.Enabled = False
            btnPayMethod3.Enabled = False
            btnPayMethod4.Enabled = False
        Else
            ' For "rent" only card stays enabled; for "sms" only the phone method is disabled; any
            ' other code leaves all method buttons enabled.
            If strProductCode.Equals("rent") Then
                btnPayMethod2.Enabled = False
                btnPayMethod3.Enabled = False
                btnPayMethod4.Enabled = False
                btnPayMethod5.Enabled = False
            ElseIf strProductCode.Equals("sms") Then
                btnPayMethod4.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Read by the caller after the dialog returns OK; any value above 0 is the inserted payment's
    ''' key.
    ''' </summary>
    Public Function fnGetPayKey() As Integer
        Return intPayKey
    End Function

    Public Function fnGetPayReqUrl() As String
        Return strPayReqUrl
    End Function

    Public Function fnGetPayMethod() As String
        Return strPayMethod
    End Function

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The lookup uses the logged-in user's key, not the buyer details passed to the
            ' constructor.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT", New SqlClient.SqlParameter() { _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                                            })
            If dt.Rows.Count > 0 Then
                ' With several rows, the last row's CompanyTF decides whether the bank-deposit
                ' button is visible; with no rows, the designer's visibility stands.
                For Each dr As DataRow In dt.Rows
                    btnPayMethod5.Visible = dr.Item("CompanyTF")
                Next
            End If
        Catch ex As Exception
            ' Errors are only reported, so the form still opens with the default visibility.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Locks the panel and both buttons so a second click cannot start another insert while this
    ''' one runs; the Finally block in btnOk_Click unlocks them.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False
        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strPayHash As String = ""
            Dim strPayData As String = ""
            Dim blnTaxReq As Boolean = False
            Dim blnCashReq As Boolean = False
            ' These defaults are sent unchanged for every method except bank deposit.
            Dim intCashReceiptUse As Integer = 1
            Dim strCashNumber As String = ""

            If strPayMethod = "무통장" Then
                Dim frmPayMethod As New frmSmsPayStep4
                If frmPayMethod.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    blnTaxReq = frmPayMethod.fnGetTaxReqTF()
                    ' Tax invoice and cash receipt requests are exclusive: exactly one of the two
                    ' flags is True.
                    blnCashReq = Not frmPayMethod.fnGetTaxReqTF()
                    intCashReceiptUse = frmPayMethod.fnGetCashReceiptUse()
                    strCashNumber = frmPayMethod.fnGetCashNumber()
                Else
                    ' Leaving here still runs the Finally block, so the controls are unlocked and
                    ' the dialog stays open.
                    Return
                End If
            End If

            intPayKey = DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_PAY_INSERT", New SqlClient.SqlParameter() { _
                                                   New SqlClient.SqlParameter("@ProjectKey", 31), _
                                                   New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                   New SqlClient.SqlParameter("@PayDiv", strProductCode), _
                                                   New SqlClient.SqlParameter("@PayOption", PayOption), _
                                                   New SqlClient.SqlParameter("@ReqPrice", intPayPrice), _
                                                   New SqlClient.SqlParameter("@ReqMethod", strPayMethod), _
                                                   New SqlClient.SqlParameter("@UserName", strUserName), _
                                                   New SqlClient.SqlParameter("@UserMobile", strUserMobile), _
                                                   New SqlClient.SqlParameter("@UserEmail", strUserEmail), _
                                                   New SqlClient.SqlParameter("@LimitIdx", LimitIdx), _
                                                   New SqlClient.SqlParameter("@TaxReqTF", blnTaxReq), _
                                                   New SqlClient.SqlParameter("@CashReqTF", blnCashReq), _
                                                   New SqlClient.SqlParameter("@CashReceiptUse", intCashReceiptUse), _
                                                   New SqlClient.SqlParameter("@CashNumber", strCashNumber)
                                                   })
            ' A key of 0 or less leaves DialogResult unset, so the dialog stays open for another
            ' try.
            If intPayKey > 0 Then
                If Not strPayMethod = "무통장" Then
                    ' The parts are joined as text before hashing: with user key 7 and pay key
                    ' 120, the input is "317120" followed by the salt.
                    strPayHash = RcUserLib.fnGetMD5(31 & VARS_LOGIN_USER_KEY & intPayKey & "YOUR_PAY_HASH_SALT")
                    ' The project key, payment key, method and hash are AES-encrypted together and
                    ' sent as the single parameter q.
                    strPayData = "q=" & RcUserLib.fnGetEncryptAES(String.Format("ProjectKey={0}&PayKey={1}&PayMethod={2}&hash={3}", 31, intPayKey, strPayMethod, strPayHash), "YOUR_AES_KEY")
                    strPayReqUrl = "https://pay.zensatec.example/pay/?" & strPayData
                    RcUserLib.fnShowWebPage(strPayReqUrl)
                End If
                ' Setting DialogResult closes the modal dialog; for bank deposit this happens
                ' without any web page.
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on success, failure and cancel alike, so the controls never stay locked.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub btnZensatecCompany_Click(sender As Object, e As EventArgs) Handles btnZensatecCompany.Click
        RcUserLib.fnShowWebPage("http://www.zensatec.example/service/company/zensatec_company.jpg")
    End Sub

    Private Sub btnTranReceipt_Click(sender As Object, e As EventArgs) Handles btnTranReceipt.Click
        ' The statement passes an empty validity period, and the estimate passes "1개월".
        sbTranPrint("거래명세표", "납품일자", "", "아래와 같이 계산합니다.")
    End Sub

    Private Sub btnTranEstimate_Click(sender As Object, e As EventArgs) Handles btnTranEstimate.Click
        sbTranPrint("견적서", "견적일자", "1개월", "아래와 같이 견적합니다.")
    End Sub

    Private Sub sbTranPrint(strPrintTitle As String, strPrintPayDate As String, strValidDate As String, strPayMessage As String)
        Try
            ' Buyer fields come from the constructor values and the logged-in company title; the
            ' date is the moment of printing.
            Dim TP As New RiverControl.TranPrint(Me.Icon, strPrintTitle, strPrintPayDate, "", False)
            TP.BuyerNum = ""
            TP.BuyerCompany = VARS_LOGIN_COMPANY_TITLE
            TP.BuyerName = strUserName
            TP.BuyerTel = strUserMobile
            TP.BuyerPayDate = Now
            TP.BuyerValidDate = strValidDate
            TP.BuyerPayMessage = strPayMessage

            Dim TI As New RiverControl.TranItem
            ' Dividing by 1.1 gives a Double that is rounded to Integer: 11000 gives 10000 with
            ' VAT 1000, and 10000 gives 9091 with VAT 909.
            Dim intSupPrice As Integer = intPayPrice / 1.1

            TI.ProductName = strProductName
            ' PayOption, set by the caller, is printed as the item's specification.
            TI.ProductStd = PayOption
            TI.PriceOne = intSupPrice
            TI.PriceSum = intSupPrice
            TI.UnCollect = 0
            TI.PriceVat = intPayPrice - intSupPrice
            TP.add(TI)

            ' A failed seller lookup is reported but does not stop printing; the document then
            ' prints without seller details.
            Try
                dt = DBCONN.fnGetExecProcSelect(1, "PJ_PublicServiceDB..USP_CISO_INFO_SELECT")
                If dt.Rows.Count > 0 Then
                    ' With several rows, the last row's values are the ones printed.
                    For Each dr As DataRow In dt.Rows
                        TP.SellerNum = dr("CisoNum")
                        TP.SellerCompany = dr("CisoCompany")
                        TP.SellerOwner = dr("CisoOwner")
                        TP.SellerDojang = RcUserLib.fnConvertDBByteToImage(dr("CisoDojang"))
                        TP.SellerAddress = dr("CisoAddress")
                        TP.SellerType = dr("CisoType")
                        TP.SellerItem = dr("CisoItem")
                        TP.SellerEmail = dr("CisoEmail")
                        TP.SellerTel = ""
                        TP.SellerBank = ""
                    Next
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

            TP.sbPrintDocument()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPayMethod1_Click(sender As Object, e As EventArgs) Handles btnPayMethod1.Click
        strPayMethod = "카드"
        btnPayMethod1.SetOnOff = True
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = False
        btnPayMethod5.SetOnOff = False
    End Sub

    Private Sub btnPayMethod2_Click(sender As Object, e As EventArgs) Handles btnPayMethod2.Click
        strPayMethod = "계좌이체"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = True
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = False
        btnPayMethod5.SetOnOff = False
    End Sub

    Private Sub btnPayMethod3_Click(sender As Object, e As EventArgs) Handles btnPayMethod3.Click
        strPayMethod = "가상계좌"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = True
        btnPayMethod4.SetOnOff = False
        btnPayMethod5.SetOnOff = False
    End Sub

    Private Sub btnPayMethod4_Click(sender As Object, e As EventArgs) Handles btnPayMethod4.Click
        strPayMethod = "휴대폰"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = True
        btnPayMethod5.SetOnOff = False
    End Sub

    ''' <summary>
    ''' btnOk_Click compares this exact text to decide whether to open frmSmsPayStep4 and to skip
    ''' the web page.
    ''' </summary>
    Private Sub btnPayMethod5_Click(sender As Object, e As EventArgs) Handles btnPayMethod5.Click
        strPayMethod = "무통장"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = False
        btnPayMethod5.SetOnOff = True
    End Sub

    Public Property LimitIdx As Integer = 0
    Public Property PayOption As String = ""

End Class
