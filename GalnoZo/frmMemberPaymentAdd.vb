' Records a payment for one member against a registered program, locker or workout-wear item, and
' can send the amount to a card terminal first. On load, the member row and the three item lists
' are read into combos; each real entry carries its DataRow. Every change to a selection,
' discount, points or the unpaid amount runs sbCalSumPrice, which rewrites the shared key and
' price fields and the total boxes. btnOk_Click validates with fnFormValidCheck, decides whether
' the terminal must approve the amount, and then calls sbPayment. sbPayment inserts the payment
' and any point deposit or use, then prints a slip, logs the work and sends push notices.
Imports RiverControl
Imports System.Data.SqlClient

Public Class frmMemberPaymentAdd
    ''' <summary>
    ''' Only stores the member key; all data is loaded later in the Load handler, so the key must be
    ''' set before the form is shown.
    ''' </summary>
    Public Sub New(InMemberKey As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey
    End Sub

    ''' <summary>
    ''' The keys of the chosen program, locker, wear item and discount are 0 when nothing is chosen;
    ''' sbCalSumPrice refreshes them from the combo rows, and fnFormValidCheck and sbPayment read
    ''' them.
    ''' </summary>
    Private intMemberKey As Integer = 0 : Private intMemberPaymentKey As Integer = 0
    Private intMemberProgramKey As Integer = 0 : Private intMemberLockerKey As Integer = 0
    ''' <summary>
    ''' strPayMethod holds one of the four Korean method labels set by the btnPayMethod handlers; it
    ''' starts as cash, the label btnPayMethod1 sets.
    ''' </summary>
    Private intMemberWearKey As Integer = 0 : Private intDiscountKey As Integer = 0 : Private strPayMethod As String = "현금"
    ''' <summary>
    ''' The member's point balance as read in update_member; it caps how many points may be used.
    ''' </summary>
    Private intMemberPoint As Integer = 0
    ''' <summary>
    ''' Totals shared by sbCalSumPrice and fnFormValidCheck: lngPriceSum is the program plus locker
    ''' plus wear price, lngPriceDiscount the discount, lngPriceUnPay the amount left unpaid, and
    ''' lngPayPoint the points applied.
    ''' </summary>
    Private lngPriceSum As Long = 0 : Private lngPriceDiscount As Long = 0 : Private lngPriceUnPay As Long = 0
    Private lngPayPoint As Long = 0

    ''' <summary>
    ''' The terminal object is kept at form level so the slip can be printed from it after sbPayment
    ''' returns; intKsCatKey holds the approval key parsed from its response.
    ''' </summary>
    Private ksnet As KsNetPrint = Nothing : Private intKsCatKey As Integer = 0

    '시작 : Form Loading
    Private Sub frmMemberPaymentAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Combo
        FUNC_COMBO.fnSetAutoComboDiscount(cboDiscount, "할인 선택")

        FUNC_COMBO.fnSetAutoComboPayCreditInstall(cboCreditInstall, "")

        FUNC_COMBO.fnSetAutoComboLoginUserName(cboPaymentUserName, "미지정")

        ' The consumer type combo uses key 0 for an income-deduction receipt and key 1 for a
        ' business expense receipt; that key is sent to the terminal with cash receipts.
        cboCashReceiptConsumer.Items.Add(New RcCode("소비자소득공제", "0"))
        cboCashReceiptConsumer.Items.Add(New RcCode("사업자지출증빙", "1"))
        cboCashReceiptConsumer.SelectedIndex = 0

        '로그인 정보
        cboPaymentUserName.Text = VARS_LOGIN_USER_NAME

        '자동 문자
        Me.chkSmsTF.Checked = VARS_AUTOSMS.SMS(SMS_TYPE_PAYMENT_ADD).UseTF Or VARS_AUTOSMS.SMS(SMS_TYPE_PAYMENT_ADD_RECEIPT).UseTF

        ' Slip printing can be turned on only when the terminal integration flag is set.
        chkPrintTF.Checked = VAR_KSNET_VALID_TF
        chkPrintTF.Enabled = VAR_KSNET_VALID_TF

        '회원 정보 세팅
        Call update_member()
        ' update_product selects index 0 in each non-empty combo, which raises
        ' SelectedIndexChanged and runs sbCalSumPrice, so the totals exist before the user changes
        ' anything.
        Call update_product()

        ' With no program, locker or wear item to pay for, saving stays disabled for the life of
        ' the form.
        If cboMemberProgram.Items.Count = 0 And cboMemberLocker.Items.Count = 0 And cboMemberWear.Items.Count = 0 Then
            ShowMsg("결제할 프로그램이 없습니다. 회원에 프로그램을 먼저 등록하여 주세요.", MsgBoxStyle.Exclamation)
            Me.btnOk.Enabled = False
        End If
    End Sub

    '시작 : 회원 정보 업데이트
    Private Sub update_member()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The shared dt table is overwritten by each query in this class, so each result is
            ' read fully before the next call.
            dt = fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlParameter("@MemberKey", intMemberKey))
            If dt.Rows.Count > 0 Then
                ' If more than one row came back, the last row's values would be the ones left in
                ' the boxes and in intMemberPoint.
                For Each DRMember As DataRow In dt.Rows
                    txtMemberNo.Text = DRMember("MemberNo").ToString
                    txtMemberName.Text = DRMember("MemberName").ToString
                    txtNickName.Text = DRMember("NickName").ToString
                    txtMobile.Text = fnFormatPhoneNumber(DRMember("Mobile").ToString)

                    intMemberPoint = DRMember("MemberPoint")
                    txtMemberPoint.Text = fnFormatComma(intMemberPoint) & "P"

                    ' Point use is offered only when the balance is non-zero.
                    If intMemberPoint = 0 Then
                        chkPointUseTF.Enabled = False
                    Else
                        chkPointUseTF.Enabled = True
                    End If
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '시작 : 회원 상품 업데이트
    Private Sub update_product()
        Dim rcBuff As RcCode

        Try
            Me.Cursor = Cursors.WaitCursor

            '회원 프로그램 등록 내역
            dt = fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT_FOR_PAYMENT",
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlParameter("@MemberKey", intMemberKey))

            ' BeginUpdate suspends redraw while the list is rebuilt; the matching EndUpdate calls
            ' are in Finally so the combos repaint even after an error.
            cboMemberProgram.BeginUpdate()
            cboMemberProgram.Items.Clear()

            If dt.Rows.Count > 0 Then
                ' The placeholder carries value 0, and each real item carries value 1 plus its
                ' DataRow; sbCalSumPrice treats a positive value as a real selection and reads the
                ' row back from the item.
                cboMemberProgram.Items.Add(New RcCode("프로그램 선택", 0))
                For Each dr As DataRow In dt.Rows
                    ' The shown text is the product name followed by its current end date.
                    rcBuff = New RcCode(dr("ProductName").ToString & " ~" &
                                        fnFormatDate(dr("EndDate")), 1, dr)
                    ' Programs whose status is not the in-progress label can still be selected but
                    ' are drawn in silver.
                    If dr("ProductStatus") = "진행" Then
                        rcBuff.fnForeColor = Color.Black
                    Else
                        rcBuff.fnForeColor = Color.Silver
                    End If
                    cboMemberProgram.Items.Add(rcBuff)
                Next
            End If

            '회원 사물함 내역
            dt = fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlParameter("@MemberKey", intMemberKey),
                                     New SqlParameter("@UseTF", 1))

            ' The locker query is called with UseTF 1, and its rows use the same placeholder and
            ' value layout as the program list.
            cboMemberLocker.BeginUpdate()
            cboMemberLocker.Items.Clear()

            If dt.Rows.Count > 0 Then
                cboMemberLocker.Items.Add(New RcCode("사물함 선택", 0))
                For Each dr As DataRow In dt.Rows
                    cboMemberLocker.Items.Add(New RcCode(dr("LockerName").ToString, 1, dr))
                Next
            End If

            ' Wear items are loaded the same way as lockers, with UseTF 1 and a placeholder of
            ' value 0.
            dt = fnGetExecProcSelect(0, "CS_MEMBER_WEAR_SELECT",
                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlParameter("@MemberKey", intMemberKey),
                                     New SqlParameter("@UseTF", 1))
            cboMemberWear.BeginUpdate()
            cboMemberWear.Items.Clear()

            If dt.Rows.Count > 0 Then
                cboMemberWear.Items.Add(New RcCode("운동복 선택", 0))
                For Each dr As DataRow In dt.Rows
                    cboMemberWear.Items.Add(New RcCode(dr("WearName").ToString, 1, dr))
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex, "CS_USER_PRODUCT_SELECT")
        Finally
            cboMemberProgram.EndUpdate()
            cboMemberLocker.EndUpdate()
            cboMemberWear.EndUpdate()

            ' An empty list is disabled; a filled one is set to its placeholder, and that change
            ' from -1 to 0 raises SelectedIndexChanged, which recalculates the totals.
            If cboMemberProgram.Items.Count = 0 Then
                cboMemberProgram.Enabled = False
            ElseIf cboMemberProgram.Items.Count > 0 Then
                cboMemberProgram.Enabled = True
                cboMemberProgram.SelectedIndex = 0
            End If

            If cboMemberLocker.Items.Count = 0 Then
                cboMemberLocker.Enabled = False
            ElseIf cboMemberLocker.Items.Count > 0 Then
                cboMemberLocker.Enabled = True
                cboMemberLocker.SelectedIndex = 0
            End If

            If cboMemberWear.Items.Count = 0 Then
                cboMemberWear.Enabled = False
            ElseIf cboMemberWear.Items.Count > 0 Then
                cboMemberWear.Enabled = True
                cboMemberWear.SelectedIndex = 0
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Disables the form first, so nothing can change while validating or, on success, while
    ''' paying; on failure the caller turns the controls back on, and on success the Finally block
    ''' in btnOk_Click does.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        pnlPayment.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' At least one of the three keys must be non-zero; the keys are only as current as the
        ' last sbCalSumPrice run.
        If intMemberProgramKey = 0 And intMemberLockerKey = 0 And intMemberWearKey = 0 Then
            ShowMsg("결제 대상을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            fnFormValidCheck = False
            Exit Function
        End If

        ' Used points must be positive, within the member's balance, and no more than the gross
        ' sum before discount; for example, 5,000 points against a 3,000 balance is rejected.
        If chkPointUseTF.Checked Then
            If txtMemberUsePoint.GetMoneyValue = 0 Then
                ShowMsg("사용할 포인트를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                fnFormValidCheck = False
                Exit Function
            ElseIf txtMemberUsePoint.GetMoneyValue > intMemberPoint Then
                ShowMsg("회원의 포인트보다 더 많은 포인트를 입력하였습니다.", MsgBoxStyle.Exclamation)
                fnFormValidCheck = False
                Exit Function
            ElseIf txtMemberUsePoint.GetMoneyValue > lngPriceSum Then
                ShowMsg("전체 구매 비용보다 더 많은 포인트를 입력하였습니다.", MsgBoxStyle.Exclamation)
                fnFormValidCheck = False
                Exit Function
            End If
        End If

        ' The amount charged must not be negative; for example, a sum of 100,000 with a 60,000
        ' discount, 30,000 unpaid and 20,000 points gives -10,000 and blocks saving.
        If lngPriceSum - lngPriceDiscount - lngPriceUnPay - lngPayPoint < 0 Then
            ShowMsg("결제 금액이 마이너스입니다. 할인과 미납 금액을 확인하여 주세요.", MsgBoxStyle.Exclamation)
            fnFormValidCheck = False
            Exit Function
        End If

        fnFormValidCheck = True
    End Function

    '시작 : 저장
    Private Overloads Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            pnlPayment.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            ' Without the terminal integration flag, the sale is recorded directly.
            If VAR_KSNET_VALID_TF Then
                Dim bReq As Boolean = False
                ' The amount sent is the displayed pay price parsed back to an integer.
                Dim intPrice As Integer = fnFormatInteger(txtPayPrice.Text)
                ' Card payments go to the terminal only above 10; other methods go only when a
                ' cash receipt is requested and the amount is above 1. Any other case is saved
                ' without the terminal.
                If strPayMethod = "카드" Then
                    If intPrice > 10 Then
                        bReq = True
                    End If
                Else
                    If strPayMethod <> "카드" And chkCashReceiptTF.Checked Then
                        If intPrice > 1 Then
                            bReq = True
                        End If
                    End If
                End If

                If bReq Then
                    Dim strProductName As String = ""

                    ' The product name for the terminal follows the same order as in sbPayment:
                    ' the program text first, then a fixed locker or wear label.
                    If intMemberProgramKey > 0 Then
                        strProductName = cboMemberProgram.Text
                    ElseIf intMemberLockerKey > 0 Then
                        strProductName = "사물함"
                    ElseIf intMemberWearKey > 0 Then
                        strProductName = "운동복"
                    End If

                    '카드
                    Dim bCreditPay As Boolean = strPayMethod = "카드"
                    Dim intCreditInstall As Integer = cboCreditInstall.fnGetSelectedKey
                    Dim intCashReceiptConsumer As Integer = cboCashReceiptConsumer.fnGetSelectedKey
                    Dim strResultCardCom As String = ""

                    ' Points earned and points used are passed as 0 when their boxes are
                    ' unchecked.
                    ksnet = New KsNetPrint(Me.Handle, intMemberKey, strProductName,
                                           RcCode.fnGetComboTextValue(cboPaymentUserName),
                                           CInt(IIf(chkPointDepositTF.Checked, txtProductPoint.GetMoneyValue, 0)),
                                           CInt(IIf(chkPointUseTF.Checked, txtMemberUsePoint.GetMoneyValue, 0)))

                    ' Exit Sub here still runs the Finally block, so the form is enabled again and
                    ' nothing is saved.
                    If ksnet.PortOpenTF = False Then
                        ShowMsg("카드단말기가 결제를 할 수 있는 상태가 아닙니다. 단말기에서 [종료] 버튼을 눌러주세요.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    ' An empty response means the terminal request did not go through. Otherwise
                    ' the text is split on colons: the first part becomes the approval key saved
                    ' with the payment and the second part the card company name.
                    strResultCardCom = ksnet.fnKsNetReq(bCreditPay, True, intCreditInstall,
                                                        intCashReceiptConsumer, intPrice, 0L, "", "", 0, False)

                    If strResultCardCom.Length > 0 Then
                        intKsCatKey = strResultCardCom.Split(":")(0)
                        Dim strCreditCom As String = strResultCardCom.Split(":")(1)

                        ' A card approval with an empty company name is not saved here and the
                        ' processing panel covers the form instead; a cash receipt has no card company.
                        If strCreditCom.Length > 0 Or Not bCreditPay Then
                            ' The slip is printed after the payment is stored, using the same
                            ' terminal object that approved it.
                            sbPayment(intKsCatKey, strCreditCom)

                            If chkPrintTF.Checked Then
                                ksnet.fnKsNetPrint()
                            End If
                        Else
                            pnlProcessing.Dock = DockStyle.Fill
                            pnlProcessing.Visible = True
                            pnlProcessing.BringToFront()
                        End If
                    Else
                        ' Choosing No leaves nothing saved; choosing Yes records the sale with
                        ' approval key 0 and an empty card company.
                        If ShowMsg("KSNET 결제 연동을 진행할 수 없습니다." & vbNewLine &
                           "판매 정보만 등록하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
                            sbPayment()
                        End If
                    End If
                Else
                    sbPayment()
                End If
            Else
                sbPayment()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            pnlPayment.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
        End Try
    End Sub

    '시작 : 납부 등록 처리
    Private Sub sbPayment(Optional intKsCatKey As Integer = 0, Optional strResultCreditCom As String = "")
        ' The intKsCatKey parameter shadows the form field, so the key stored is whatever the
        ' caller passes, and the calls with no arguments store 0. The steps run in order inside
        ' one Try, so an error stops the remaining steps, reports the error and leaves the dialog
        ' result unset.
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strProgramValue As String = ""
            Dim strPayBank As String = ""
            ' The installment count defaults to 1 and is read from its combo only for card
            ' payments.
            Dim intCreditInstall As Integer = 1
            Dim strReceiptCode As String = ""

            ' The label used for the SMS, the point title, the work log and the push text is the
            ' program combo text if a program is chosen, otherwise a fixed locker or wear label.
            If intMemberProgramKey > 0 Then
                strProgramValue = cboMemberProgram.Text
            ElseIf intMemberLockerKey > 0 Then
                strProgramValue = "사물함"
            ElseIf intMemberWearKey > 0 Then
                strProgramValue = "운동복"
            End If

            '납부방법 선택에 따른 은행 또는 카드 선택
            If strPayMethod = "무통장" Then
                ' For bank transfer, the bank value is taken from code slot 2 of the selected item
                ' only when a bank is chosen; otherwise an empty bank is stored.
                If RcCode.fnGetComboValue(cboBank).Length > 0 Then
                    strPayBank = RcCode.fnCtype(cboBank.SelectedItem).fnCode(2)
                End If
            ElseIf strPayMethod = "카드" Then
                ' With the terminal, the card company comes from its response; without it, the
                ' user picks the card from the same combo that lists banks.
                If VAR_KSNET_VALID_TF Then
                    strPayBank = strResultCreditCom
                    intCreditInstall = cboCreditInstall.fnGetSelectedKey
                Else
                    strPayBank = RcCode.fnGetComboTextValue(cboBank)
                    intCreditInstall = cboCreditInstall.fnGetSelectedKey
                End If
            Else
                strPayBank = ""
            End If

            ' Each payment gets a new 8-character code, which is sent as the e-receipt code.
            strReceiptCode = fnGetRandomString(8, False)

            ' Blank amount boxes are set to "0" so each one holds text before it is parsed for the
            ' insert.
            If txtSalePrice.Text.Length = 0 Then txtSalePrice.Text = "0"
            If txtPayPrice.Text.Length = 0 Then txtPayPrice.Text = "0"
            If txtUnPayPrice.Text.Length = 0 Then txtUnPayPrice.Text = "0"

            '납부 등록
            fnGetExecProcScalar(0, "CS_MEMBER_PAYMENT_INSERT",
                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                New SqlParameter("@PaymentKey", 0),
                                New SqlParameter("@MemberKey", intMemberKey),
                                New SqlParameter("@SalePrice", fnFormatInteger(txtSalePrice.Text)),
                                New SqlParameter("@PayPrice", fnFormatInteger(txtPayPrice.Text)),
                                New SqlParameter("@UnPayPrice", txtUnPayPrice.GetMoneyValue),
                                New SqlParameter("@PayMethod", strPayMethod),
                                New SqlParameter("@PayBank", strPayBank),
                                New SqlParameter("@CreditInstall", intCreditInstall),
                                New SqlParameter("@EtcMemo", txtMemo.Text),
                                New SqlParameter("@PayDate", dtpPayDate.Value),
                                New SqlParameter("@CashReceiptTF", chkCashReceiptTF.Checked),
                                New SqlParameter("@SmsProductName", strProgramValue),
                                New SqlParameter("@SendSmsTF", chkSmsTF.Checked),
                                New SqlParameter("@PaymentUserName", RcCode.fnGetComboTextValue(cboPaymentUserName)),
                                New SqlParameter("@MemberProgramKey", intMemberProgramKey),
                                New SqlParameter("@ProductEndDate", dtpEndDate.Value),
                                New SqlParameter("@LimitCount", nudLimitCount.Value),
                                New SqlParameter("@UnlimitTF", chkLimitCount.Checked),
                                New SqlParameter("@MemberLockerKey", intMemberLockerKey),
                                New SqlParameter("@MemberWearKey", intMemberWearKey),
                                New SqlParameter("@DiscountKey", intDiscountKey),
                                New SqlParameter("@eReceiptCode", strReceiptCode),
                                New SqlParameter("@KsCatKey", intKsCatKey)
            )

            '포인트 적립
            If chkPointDepositTF.Checked Then
                ' Points are deposited only when the box is checked and the computed amount is
                ' positive.
                If txtProductPoint.GetMoneyValue > 0 Then
                    fnGetExecProcScalar(0, "CS_MEMBER_POINT_INSERT",
                                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                        New SqlParameter("@PointKey", 0),
                                        New SqlParameter("@MemberKey", intMemberKey),
                                        New SqlParameter("@MemberPoint", txtProductPoint.GetMoneyValue),
                                        New SqlParameter("@PointDepositTitle", strProgramValue),
                                        New SqlParameter("@SendSmsTF", False)
                    )
                End If
            End If

            '포인트 사용
            If chkPointUseTF.Checked Then
                ' Used points go through the same procedure as a negative amount, so 5,000 used is
                ' stored as -5,000; unlike the deposit, this call sets SendSmsTF.
                fnGetExecProcScalar(0, "CS_MEMBER_POINT_INSERT",
                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                    New SqlParameter("@PointKey", 0),
                                    New SqlParameter("@MemberKey", intMemberKey),
                                    New SqlParameter("@MemberPoint", txtMemberUsePoint.GetMoneyValue * -1),
                                    New SqlParameter("@PointDepositTitle", strProgramValue),
                                    New SqlParameter("@SendSmsTF", True)
                )
            End If

            ' A slip with no terminal transaction is printed only when printing is on, the
            ' terminal is set up and no approval key exists; approved sales print from btnOk_Click
            ' instead.
            If chkPrintTF.Checked = True Then
                If VAR_KSNET_VALID_TF Then
                    If intKsCatKey = 0 Then
                        Dim ksOnlyprint As New KsNetPrint(Me.Handle, intMemberKey, strProgramValue,
                       RcCode.fnGetComboTextValue(cboPaymentUserName),
                       CInt(IIf(chkPointDepositTF.Checked, txtProductPoint.GetMoneyValue, 0)),
                       CInt(IIf(chkPointUseTF.Checked, txtMemberUsePoint.GetMoneyValue, 0)))

                        ' The pay date is passed formatted as yyMMddHHmmss.
                        ksOnlyprint.fnKsNetPrintWithoutTran("X1", CLng(fnFormatInteger(txtPayPrice.Text)), 0L, dtpPayDate.Value.ToString("yyMMddHHmmss"))
                    End If
                End If
            End If

            fnAddWorking(WORK_INSERT, "납부 등록(" & strProgramValue & ")", intMemberKey)

            ShowMsg("납부가 완료되었습니다.", MsgBoxStyle.Information)

            '푸시 메시지 전송
            If VARS_LOGIN_TEST_MODE_TF = False Then
                ' Push notices are built only outside test mode, and the message names the member
                ' and the item paid for.
                Dim strBuff As String = txtMemberName.Text & "님의 " & strProgramValue & "의 납부 처리가 완료되었습니다."
                Dim strUserGcmRegId As String = ""
                ' The staff member's push ID is read only when a staff entry is selected and its
                ' item carries a GcmRegId code.
                If cboPaymentUserName.SelectedIndex > -1 Then
                    If RcCode.fnCtype(cboPaymentUserName.SelectedItem).fnCodeExists("GcmRegId") Then
                        strUserGcmRegId = RcCode.fnCtype(cboPaymentUserName.SelectedItem).fnCode("GcmRegId").ToString
                    End If
                End If
                Dim rcFcmBuf As New rcFcm(VARS_FCM_APIKEY, VARS_FCM_SENDERID)

                '관리자에게
                If VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (VARS_AUTOSMS.PUSH_PAYMENT_TF = 1 Or VARS_AUTOSMS.PUSH_PAYMENT_TF = 3) Then
                    ' The admin is notified when an admin ID exists and PUSH_PAYMENT_TF is 1 or 3.
                    rcFcmBuf.SendNotify(VARS_LOGIN_USER_REGID_ADMIN, "엔트로FIT", strBuff, Nothing)
                End If

                '담당자에게
                If strUserGcmRegId.Length > 0 And VARS_LOGIN_USER_REGID_ADMIN <> strUserGcmRegId And (VARS_AUTOSMS.PUSH_PAYMENT_TF = 2 Or VARS_AUTOSMS.PUSH_PAYMENT_TF = 3) Then
                    ' The staff member is notified when the setting is 2 or 3, and only if their
                    ' ID differs from the admin's, so one device is not notified twice.
                    rcFcmBuf.SendNotify(strUserGcmRegId, "엔트로FIT", strBuff, Nothing)
                End If
            End If

            ' Setting DialogResult closes a form shown with ShowDialog and tells the caller the
            ' payment was saved; this line runs only if every step above succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '시작 : 결제 방법 선택
    Private Sub btnPayMethod1_Click(sender As System.Object, e As System.EventArgs) Handles btnPayMethod1.Click
        ' Each method button sets the label and lights only its own button, then sbPayMethodChange
        ' updates the inputs and the totals.
        strPayMethod = "현금"
        btnPayMethod1.SetOnOff = True
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = False

        sbPayMethodChange()
    End Sub
    Private Sub btnPayMethod2_Click(sender As System.Object, e As System.EventArgs) Handles btnPayMethod2.Click
        strPayMethod = "카드"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = True
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = False

        sbPayMethodChange()
    End Sub

    Private Sub btnPayMethod3_Click(sender As System.Object, e As System.EventArgs) Handles btnPayMethod3.Click
        strPayMethod = "무통장"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = True
        btnPayMethod4.SetOnOff = False

        sbPayMethodChange()
    End Sub

    Private Sub btnPayMethod4_Click(sender As System.Object, e As System.EventArgs) Handles btnPayMethod4.Click
        strPayMethod = "기타"
        btnPayMethod1.SetOnOff = False
        btnPayMethod2.SetOnOff = False
        btnPayMethod3.SetOnOff = False
        btnPayMethod4.SetOnOff = True

        sbPayMethodChange()
    End Sub

    '시작 : 결제 방법에 따른 입력 항목 변경
    Private Sub sbPayMethodChange()
        Try
            ' cboBank is reused for banks, card companies and other methods, so it is cleared and
            ' refilled for each of them.
            If strPayMethod = "무통장" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboBank(cboBank, "은행 선택")
                cboBank.Enabled = True
                cboCreditInstall.Enabled = False

                chkCashReceiptTF.Enabled = True
            ElseIf strPayMethod = "카드" Then
                ' With the terminal, the card company comes back in its response, so the combo is
                ' disabled and slip printing is forced on.
                If VAR_KSNET_VALID_TF Then
                    cboBank.Enabled = False
                    cboCreditInstall.Enabled = True

                    chkPrintTF.Checked = True
                Else
                    cboBank.Items.Clear()
                    FUNC_COMBO.fnSetAutoComboCredit(cboBank, "카드 선택")
                    cboBank.Enabled = True
                    cboCreditInstall.Enabled = True
                End If

                ' A card sale cannot also carry a cash receipt, so the box is cleared and locked.
                chkCashReceiptTF.Checked = False
                chkCashReceiptTF.Enabled = False
            ElseIf strPayMethod = "기타" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboPayEtc(cboBank, "기타 선택")
                cboBank.Enabled = True
                cboCreditInstall.Enabled = False

                chkCashReceiptTF.Enabled = True
            Else
                cboBank.Enabled = False
                cboCreditInstall.Enabled = False

                chkCashReceiptTF.Enabled = True
            End If

            ' The totals are recalculated because the point earning rate depends on the method.
            Call sbCalSumPrice()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '시작 : 현금 영수증 발행 체크
    Private Sub chkCashReceiptTF_CheckedChanged() Handles chkCashReceiptTF.CheckedChanged
        ' The consumer type matters only when the terminal issues the receipt, and printing is
        ' then forced on.
        If chkCashReceiptTF.Checked = True Then
            If VAR_KSNET_VALID_TF Then
                cboCashReceiptConsumer.Visible = True
                chkPrintTF.Checked = True
            Else
                cboCashReceiptConsumer.Visible = False
            End If
        Else
            cboCashReceiptConsumer.Visible = False
        End If

    End Sub

    '시작 : 무제한 체크
    Private Sub chkLimitCount_CheckedChanged() Handles chkLimitCount.CheckedChanged
        ' The count box can be edited only when the unlimited box is unchecked; sbCalSumPrice uses
        ' -1 for unlimited.
        nudLimitCount.Enabled = Not (chkLimitCount.Checked)
    End Sub

    '시작 : 포인트 계산
    Private Sub chkPointDepositTF_CheckedChanged() Handles chkPointDepositTF.CheckedChanged
        ' Turning point deposit on or off recalculates the earned-point amount.
        Call sbCalSumPrice()
    End Sub
    Private Sub chkPointUseTF_CheckedChanged() Handles chkPointUseTF.CheckedChanged
        ' Checking the box fills in the smaller of the balance and the gross sum; for example,
        ' 8,000 points against a 5,000 sum fills 5,000. Unchecking sets it back to 0.
        txtMemberUsePoint.Enabled = chkPointUseTF.Checked

        If chkPointUseTF.Checked Then
            If intMemberPoint > lngPriceSum Then
                txtMemberUsePoint.SetMoneyValue = lngPriceSum
            Else
                txtMemberUsePoint.SetMoneyValue = intMemberPoint
            End If
        Else
            txtMemberUsePoint.SetMoneyValue = 0
        End If
    End Sub

    '시작 : 납부 선택 변경
    Private Sub cboMemberProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberProgram.SelectedIndexChanged
        Call sbCalSumPrice()
    End Sub
    Private Sub cboMemberLocker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberLocker.SelectedIndexChanged
        Call sbCalSumPrice()
    End Sub
    Private Sub cboMemberWear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberWear.SelectedIndexChanged
        Call sbCalSumPrice()
    End Sub
    Private Sub cboDiscount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDiscount.SelectedIndexChanged
        Call sbCalSumPrice()
    End Sub
    Private Sub txtMemberUsePoint_TextChanged(sender As Object, e As EventArgs) Handles txtMemberUsePoint.TextChanged
        ' Blank text is ignored here; sbCalSumPrice puts "0" back into the box when it is empty
        ' and point use is on.
        If txtMemberUsePoint.Text.Length = 0 Then
            Exit Sub
        End If
        Call sbCalSumPrice()
    End Sub
    Private Sub txtSalePrice_TextChanged(sender As Object, e As EventArgs)
        If txtSalePrice.Text.Length = 0 Then
            Exit Sub
        End If
        Call sbCalSumPrice()
    End Sub
    Private Sub txtUnPayPrice_TextChanged(sender As Object, e As EventArgs) Handles txtUnPayPrice.TextChanged
        ' Blank text is ignored here too; sbCalSumPrice resets the box to "0" when it next runs.
        If txtUnPayPrice.Text.Length = 0 Then
            Exit Sub
        End If
        Call sbCalSumPrice()
    End Sub

    ''' <summary>
    ''' Recalculates every total from the current selections and writes it to the shared fields and
    ''' text boxes. Order matters: the program sets lngPriceSum and the month count, the discount is
    ''' taken from that program-only sum, locker and wear prices are then added per month, and the
    ''' unpaid amount and used points are subtracted last.
    ''' </summary>
    Private Sub sbCalSumPrice()
        Try
            Dim dr As DataRow = Nothing
            ' The number of months that scales the locker and wear prices; it stays 1 when no
            ' program is selected.
            Dim limitMonth As Integer = 1
            Dim dtemp As Date = Now

            Dim bProductEndDate As Boolean = False

            ' A positive combo value means a real program row; the key is then replaced by the
            ' row's ProgramKey.
            intMemberProgramKey = RcCode.fnGetComboValue(cboMemberProgram, 0)
            If intMemberProgramKey > 0 Then
                dr = RcCode.fnCtype(cboMemberProgram.SelectedItem).fnCode(1)

                intMemberProgramKey = dr("ProgramKey")
                lngPriceSum = dr("ProductPrice")
                txtProductPrice.Text = dr("ProductPrice")
                dtemp = dr("EndDate")

                ' The count is at least 1, so a zero-month program still charges one month of
                ' locker or wear.
                limitMonth = Math.Max(1, CInt(dr("LimitMonth")))

                ' An end date on the last day of its month, with no extra days, keeps the new end
                ' on a month end: starting from the 30th of a 30-day month, adding one month lands
                ' on the 30th, and the next line moves it to the 31st.
                If Date.DaysInMonth(dtemp.Year, dtemp.Month) = dtemp.Day And dr("LimitDay") = 0 Then
                    bProductEndDate = True
                End If

                If bProductEndDate Then
                    dtpEndDate.Value = dtemp.AddMonths(dr("LimitMonth"))
                    dtpEndDate.Value = New Date(dtpEndDate.Value.Year, dtpEndDate.Value.Month, Date.DaysInMonth(dtpEndDate.Value.Year, dtpEndDate.Value.Month))
                Else
                    ' Otherwise the months and days are added as they are; for example, 2 months
                    ' and 10 days are both added to the current end.
                    dtpEndDate.Value = dtemp.AddMonths(dr("LimitMonth")).AddDays(dr("LimitDay"))
                End If
                ' A negative VAR_ONE_MONTH_CASE shortens the new end date by that many days; zero
                ' or a positive value leaves it as it is.
                If VAR_ONE_MONTH_CASE < 0 Then
                    dtpEndDate.Value = dtpEndDate.Value.AddDays(VAR_ONE_MONTH_CASE)
                End If
                ' A LimitCount of -1 in the row marks unlimited use and checks the unlimited box.
                If CInt(dr("LimitCount")) = -1 Then
                    nudLimitCount.Value = -1
                    chkLimitCount.Checked = True
                Else
                    nudLimitCount.Value = CInt(dr("LimitCount"))
                    chkLimitCount.Checked = False
                End If

                dtpEndDate.Enabled = True
                nudLimitCount.Enabled = True
                chkLimitCount.Enabled = True
            Else
                ' With no program selected, the sum restarts at zero, and the end date and count
                ' inputs are disabled.
                lngPriceSum = 0
                txtProductPrice.Text = 0
                dtpEndDate.Enabled = False
                nudLimitCount.Enabled = False
                chkLimitCount.Enabled = False
            End If

            ' The discount applies only to the program price, because the locker and wear prices
            ' are added afterwards.
            If cboDiscount.Items.Count > 0 Then
                intDiscountKey = RcCode.fnGetComboValue(cboDiscount, 0)
                If RcCode.fnGetComboValue(cboDiscount, 0) > 0 Then
                    Dim rcBUf As RcCode = RcCode.fnCtype(cboDiscount.SelectedItem)

                    ' A true DiscountType means a fixed amount; false means a percentage of the
                    ' program price, so 10 on 100,000 gives 10,000.
                    If rcBUf.fnCodeRow("DiscountType") Then
                        lngPriceDiscount = rcBUf.fnCodeRow("DiscountPrice")
                    Else
                        lngPriceDiscount = lngPriceSum * rcBUf.fnCodeRow("DiscountPrice") / 100
                    End If
                    rcBUf = Nothing
                Else
                    lngPriceDiscount = 0
                End If
            Else
                lngPriceDiscount = 0
            End If

            ' The locker price is multiplied by the months; for example, 5,000 for 3 months adds
            ' 15,000.
            intMemberLockerKey = RcCode.fnGetComboValue(cboMemberLocker, 0)
            If intMemberLockerKey > 0 Then
                dr = RcCode.fnCtype(cboMemberLocker.SelectedItem).fnCode(1)
                intMemberLockerKey = dr("MemberLockerKey")

                lngPriceSum += dr("LockerPrice") * limitMonth
            End If

            ' The wear price is scaled by the same month count as the locker price.
            intMemberWearKey = RcCode.fnGetComboValue(cboMemberWear, 0)
            If intMemberWearKey > 0 Then
                dr = RcCode.fnCtype(cboMemberWear.SelectedItem).fnCode(1)
                intMemberWearKey = dr("MemberWearKey")

                lngPriceSum += dr("WearPrice") * limitMonth
            End If

            ' A blank unpaid box is reset to "0" so it reads as zero.
            If txtUnPayPrice.Text.Length = 0 Then txtUnPayPrice.Text = "0"
            lngPriceUnPay = txtUnPayPrice.GetMoneyValue

            If chkPointUseTF.Checked Then
                If txtMemberUsePoint.Text.Length = 0 Then txtMemberUsePoint.Text = "0"
                lngPayPoint = txtMemberUsePoint.GetMoneyValue

            Else
                lngPayPoint = 0
            End If

            ' Earned points are the rate percent of the amount after the discount and used points,
            ' before the unpaid part is taken off: 100,000 - 10,000 - 5,000 at a rate of 3 gives
            ' 2,550. Cash and bank transfer use the cash rate; card and other use the credit rate.
            If chkPointDepositTF.Checked Then
                If strPayMethod = "현금" Or strPayMethod = "무통장" Then
                    txtProductPoint.SetMoneyValue = (lngPriceSum - lngPriceDiscount - lngPayPoint) * VAR_POINT_CASH_PER / 100
                Else
                    txtProductPoint.SetMoneyValue = (lngPriceSum - lngPriceDiscount - lngPayPoint) * VAR_POINT_CREDIT_PER / 100
                End If
            Else
                txtProductPoint.SetMoneyValue = 0
            End If

            ' txtSalePrice shows the discount amount, txtPriceSum the sum after the discount, and
            ' txtPayPrice what is charged now; for example, 100,000 - 10,000 - 20,000 unpaid -
            ' 5,000 points = 65,000.
            txtSalePrice.Text = fnFormatComma(lngPriceDiscount)
            txtPriceSum.Text = fnFormatComma(lngPriceSum - lngPriceDiscount)
            txtPayPrice.Text = fnFormatComma(lngPriceSum - lngPriceDiscount - lngPriceUnPay - lngPayPoint)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
