' Runs a member refund dialog. On load it reads the member's name and lists their in-progress
' programs. Picking a program loads that program's payment rows. Checking rows, typing a discount,
' pressing a discount button or toggling the pro-rata and rounding options all rerun one shared
' calculation, which reads the form-level key and sum fields and the current selections.
' Confirming records the refund as a negative payment, can deduct points earned on the paid
' amount, logs the work, may push notifications, and closes with OK.
Imports RiverControl

Public Class frmMemberRefund
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Key of the selected program row, or 0 when none is selected; it filters the payment query
    ''' and is sent with the refund call.
    ''' </summary>
    Private intMemberProgramKey As Integer = 0
    ''' <summary>
    ''' Filled by update_member and read only when building the push notification text.
    ''' </summary>
    Private strMemberName As String = ""
    ''' <summary>
    ''' These four totals cover the checked payment rows and are rebuilt from zero on every
    ''' recalculation; intAllSum is the base for the percentage discount buttons and intPaymentSum
    ''' sizes the point deduction on confirm.
    ''' </summary>
    Private intAllSum As Long = 0
    Private intPaymentSum As Long = 0
    Private intUncollectSum As Long = 0
    Private intSaleSum As Long = 0

    ''' <summary>
    ''' Every query and the refund call are scoped to this member key together with the logged-in
    ''' user key.
    ''' </summary>
    Public Sub New(MemberKey As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
    End Sub

    ''' <summary>
    ''' The member name is loaded before the program list so it is already set by the time a refund
    ''' can be confirmed.
    ''' </summary>
    Private Sub frmMemberRefund_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboPayMethod(cboPayMethod, "")
        lvMemberPayment.SmallImageList = Nothing        '--> 리스트뷰의 헤더 여백 제거

        '--> 회원 정보 업데이트
        update_member()

        '-->리스트 업
        sbUpdateList_MemberProgram()
    End Sub

    Private Sub update_member()

        Try
            '---> 커서 변경
            Me.Cursor = Cursors.WaitCursor

            '============================================================================================================================================================
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL", _
                             New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                             New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            '==================================================================================================================
            If (dt.Rows.Count > 0) Then
                ' If the procedure returns several rows, the last row's name is kept.
                For Each dr As DataRow In dt.Rows
                    strMemberName = dr("MemberName").ToString
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            '--> 커서 변경
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '==========================================================================================================================================================
    '함수명 : sbUpdateList_MemberProgram
    '기능 : 진행중인 프로그램 리스트
    Private Sub sbUpdateList_MemberProgram()

        Try
            '---> 커서 변경
            Me.Cursor = Cursors.WaitCursor

            '============================================================================================================================================================================================================
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey), _
                                            New SqlClient.SqlParameter("@ProductStatus", "진행"))


            '======================================================================================================================================
            lvMemberProgram.BeginUpdate()
            lvMemberProgram.Items.Clear()

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    ' Image index 0 and the status text go into the first column; the Tag keeps
                    ' the whole row so the selection handler and the refund calculation can read
                    ' ProductPrice, LimitCount, EndDate and the other columns without querying
                    ' again.
                    Dim lstTmp As ListViewItem = lvMemberProgram.Items.Add("", 0)
                    lstTmp.UseItemStyleForSubItems = False

                    lstTmp.Tag = New RcCode("", dr)

                    ' Only in-progress programs are requested, but both known statuses get a
                    ' colour; any other value leaves the first column blank and in the default
                    ' colour.
                    Select Case dr("ProductStatus").ToString
                        Case "진행"
                            lstTmp.Text = "진행"
                            lstTmp.ForeColor = Color.MediumSeaGreen
                        Case "종료"
                            lstTmp.Text = "종료"
                            lstTmp.ForeColor = Color.OrangeRed
                    End Select

                    lstTmp.SubItems.Add(dr("ProductName").ToString)
                    lstTmp.SubItems.Add(RcUserLib.fnFormatDate(dr("StartDate")))

                    lstTmp.SubItems.Add(RcUserLib.fnFormatDate(dr("EndDate")))
                    ' Unlimited programs show a red label in the count column instead of a
                    ' remaining count.
                    If dr("UnlimitTF") Then
                        lstTmp.SubItems.Add("무제한").ForeColor = Color.OrangeRed
                    Else

                        lstTmp.SubItems.Add(RcUserLib.fnFormatComma(dr("RemainCount").ToString))

                    End If


                    lstTmp = Nothing
                Next

            End If
            '======================================================================================================================================
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate is in Finally so the list is repainted even when the query or a row fails.
            lvMemberProgram.EndUpdate()

            '---> 커서 변경
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the payment rows for the selected program and, from Finally, recomputes the refund,
    ''' so the totals follow the new list even when loading fails part way.
    ''' </summary>
    Private Sub sbUpdateList_MemberPayment()
        Dim strProductName As String

        Try
            '---> 커서 변경
            Me.Cursor = Cursors.WaitCursor

            '============================================================================================================================================================================================================
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey), _
                                            New SqlClient.SqlParameter("@MemberProgramKey", intMemberProgramKey))


            '======================================================================================================================================
            lvMemberPayment.BeginUpdate()
            lvMemberPayment.Items.Clear()

            ' The name is rebuilt for each row from the product, locker and wear names joined with
            ' "+", skipping empty parts; for example product "Gym", locker "L5" and no wear give
            ' "Gym+L5".
            strProductName = ""

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    Dim lstTmp As ListViewItem = lvMemberPayment.Items.Add("")
                    lstTmp.UseItemStyleForSubItems = False  '--> 열마다 색깔 변경 가능

                    ' The Tag keeps the row so sbUpdateRefundPrice can sum PayPrice, UnPayPrice
                    ' and SalePrice for each checked item.
                    lstTmp.Tag = New RcCode("", dr)

                    lstTmp.Text = RcUserLib.fnFormatDate(dr("PayDate"))
                    '----> 상품명 조합
                    strProductName = dr("ProductName")
                    If dr("LockerName").ToString.Length > 0 Then
                        If strProductName.Length > 0 Then strProductName += "+"
                        strProductName += dr("LockerName").ToString
                    End If
                    If dr("WearName").ToString.Length > 0 Then
                        If strProductName.Length > 0 Then strProductName += "+"
                        strProductName += dr("WearName").ToString
                    End If
                    lstTmp.SubItems.Add(strProductName)
                    lstTmp.SubItems.Add(RcUserLib.fnFormatComma(dr("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                    lstTmp.SubItems.Add(RcUserLib.fnFormatComma(dr("PayPrice").ToString)).ForeColor = Color.OrangeRed
                    lstTmp.SubItems.Add(RcUserLib.fnFormatComma(dr("UnPayPrice").ToString)).ForeColor = Color.DodgerBlue
                    lstTmp.SubItems.Add(dr("PayMethod").ToString)
                Next

            End If
            '======================================================================================================================================
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMemberPayment.EndUpdate()

            '---> 커서 변경
            Me.Cursor = Cursors.Default

            '--> 환불 계산
            sbUpdateRefundPrice()
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order (a program is selected, at least one payment is checked, the refund
    ''' is positive), then the user must confirm; any failed check returns before anything is
    ''' written.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If lvMemberProgram.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소 대상 프로그램을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If lvMemberPayment.CheckedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("환불 대상 결제 내역을 선택하여 주세요.(목록에서 마우스 우클릭을 하면, 전체 체크를 할 수 있습니다.)", MsgBoxStyle.Exclamation)
            Return
        End If

        ' A negative suggested amount, as when deductions exceed the price, is rejected here as
        ' well as zero.
        If CDbl(txtRefundPrice.GetMoneyValue) <= 0 Then
            FUNC_MSGBOX.ShowMsg("환불 금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If FUNC_MSGBOX.ShowMsg("회원 환불을 실행하시겠습니까?" & vbCrLf &
                               "만약 적립된 포인트가 있다면 동시에 환불이 되지 않으니 별도로 확인하여 주시기 바랍니다.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = System.Windows.Forms.DialogResult.No Then Return

        Dim blnRefunded As Boolean = False

        Try
            Me.Cursor = Cursors.WaitCursor

            '---> 프로그램 이름 출력
            Dim strProgramName As String = RcCode.fnCtype(lvMemberProgram.SelectedItems(0).Tag).fnCode("ProductName").ToString()
            '---> 은행명 얻어오기
            Dim strBankName As String = ""

            ' For bank transfer the third code of the chosen bank item is sent, and only when a
            ' bank is chosen; for card the combo's text value is sent; other methods send an empty
            ' bank name.
            If RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                If RcCode.fnGetComboValue(cboBank).Length > 0 Then
                    strBankName = RcCode.fnCtype(cboBank.SelectedItem).fnCode(2)
                End If
            ElseIf RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                strBankName = RcCode.fnGetComboTextValue(cboBank)
            Else
                strBankName = ""
            End If

            ' Setting txtSalePrice.Text raises TextChanged, which reruns sbUpdateRefundPrice and
            ' overwrites txtRefundPrice, so the refund text is saved first and put back
            ' afterwards; both fields then default to "0" when empty.
            Dim strRefundText As String = txtRefundPrice.Text
            If txtSalePrice.Text.Length = 0 Then txtSalePrice.Text = "0"
            txtRefundPrice.Text = strRefundText
            If txtRefundPrice.Text.Length = 0 Then txtRefundPrice.Text = "0"

            DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PAYMENT_REFUND", _
                                       New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                       New SqlClient.SqlParameter("@MemberKey", intMemberKey), _
                                       New SqlClient.SqlParameter("@SalePrice", RcUserLib.fnFormatInteger(txtSalePrice.Text)), _
                                       New SqlClient.SqlParameter("@PayPrice", RcUserLib.fnFormatInteger(txtRefundPrice.Text) * -1), _
                                       New SqlClient.SqlParameter("@PayMethod", cboPayMethod.Text), _
                                       New SqlClient.SqlParameter("@PayBank", strBankName), _
                                       New SqlClient.SqlParameter("@EtcMemo", txtMemo.Text), _
                                       New SqlClient.SqlParameter("@PaymentUserName", VARS.VARS_LOGIN_USER_NAME), _
                                       New SqlClient.SqlParameter("@MemberProgramKey", intMemberProgramKey), _
                                       New SqlClient.SqlParameter("@LockerTF", chkLockerTF.Checked), _
                                       New SqlClient.SqlParameter("@WearTF", chkWearTF.Checked))
            ' Set only once the refund call has returned, so the Catch block can still close with
            ' OK if a later step fails.
            blnRefunded = True

            '--> 포인트 차감이 되어 있다면...
            If chkPointDepositTF.Checked AndAlso ((intPaymentSum * VARS.VAR_POINT_CASH_PER) / 100) > 0 Then
                DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_POINT_INSERT", _
                           New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                           New SqlClient.SqlParameter("@PointKey", 0), _
                           New SqlClient.SqlParameter("@MemberKey", intMemberKey), _
                           New SqlClient.SqlParameter("@MemberPoint", (intPaymentSum * VARS.VAR_POINT_CASH_PER) / 100 * -1), _
                           New SqlClient.SqlParameter("@PointDepositTitle", strProgramName & " 환불"), _
                           New SqlClient.SqlParameter("@SendSmsTF", False))
            End If

            ' Points, the log and notifications all run after the refund call. An exception in any
            ' of them is reported, and the dialog still closes with OK.
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "환불 등록(" & strProgramName & ")", intMemberKey)

            FUNC_MSGBOX.ShowMsg("환불이 완료되었습니다.", MsgBoxStyle.Information)

            '===========================================================================================================
            '회원 접속 시
            If VARS.VARS_LOGIN_TEST_MODE_TF = False Then
                ' Notifications are skipped in test mode; PUSH_PAYMENT_TF chooses the targets: 1
                ' for the admin app, 2 for the trainer app, 3 for both.
                Dim strMsg As String = strMemberName & "님의 " & strProgramName & " 환불 처리가 완료되었습니다."
                Dim rcFcm As New rcFcm(VARS.VARS_FCM_APIKEY, VARS.VARS_FCM_SENDERID)
                '-------> 관리자 App으로 알림 메시지 전송
                If VARS.VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (VARS_AUTOSMS.PUSH_PAYMENT_TF = 1 Or VARS_AUTOSMS.PUSH_PAYMENT_TF = 3) Then
                    ' The message is sent to the admin registration ID with a fixed title.
                    rcFcm.SendNotify(VARS.VARS_LOGIN_USER_REGID_ADMIN, "엔트로FIT", strMsg, Nothing)
                End If
                '-------> 트레이너 App으로 알림 메시지 전송
                If VARS.VARS_LOGIN_USER_REGID.Length > 0 And (VARS.VARS_LOGIN_USER_REGID_ADMIN <> VARS.VARS_LOGIN_USER_REGID) And (VARS_AUTOSMS.PUSH_PAYMENT_TF = 2 Or VARS_AUTOSMS.PUSH_PAYMENT_TF = 3) Then
                    ' The trainer send is skipped when its ID equals the admin ID, so the same
                    ' device is not notified twice.
                    rcFcm.SendNotify(VARS.VARS_LOGIN_USER_REGID, "엔트로FIT", strMsg, Nothing)
                End If
            End If
            '===========================================================================================================
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
            If blnRefunded Then Me.DialogResult = Windows.Forms.DialogResult.OK
        Finally
            '---> 커서 변경
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '====================================================================================================================================================
    '함수명 : sbUpdateRefundPrice
    '기능 : 취소 예정 합계 및 환불 금액
    Private Sub sbUpdateRefundPrice()

        ' Called from many handlers, so the sums are zeroed first to keep totals from piling up
        ' across calls.
        Try
            Me.Cursor = Cursors.WaitCursor

            intAllSum = 0
            intPaymentSum = 0
            intUncollectSum = 0
            intSaleSum = 0

            '--> 합계
            For Each lvi As ListViewItem In lvMemberPayment.CheckedItems
                Dim rcTmp As RcCode = RcCode.fnCtype(lvi.Tag)
                ' Each checked row adds paid, unpaid and discounted amounts to the overall sum; a
                ' row with 100,000 paid, 20,000 unpaid and 10,000 discounted adds 130,000 to
                ' intAllSum.
                intAllSum += rcTmp.fnCode("PayPrice") + rcTmp.fnCode("UnPayPrice") + rcTmp.fnCode("SalePrice")
                intPaymentSum += rcTmp.fnCode("PayPrice")
                intUncollectSum += rcTmp.fnCode("UnPayPrice")
                intSaleSum += rcTmp.fnCode("SalePrice")
                rcTmp = Nothing
            Next

            txtAllSum.Text = RcUserLib.fnFormatComma(intAllSum)
            txtPaymentSum.Text = RcUserLib.fnFormatComma(intPaymentSum)
            txtUncollectSum.Text = RcUserLib.fnFormatComma(intUncollectSum)
            txtSaleSum.Text = RcUserLib.fnFormatComma(intSaleSum)

            '--> 환불 금액 설정
            Dim refundPrice As Long = 0

            ' Pro-rata mode uses the selected program's remaining days or remaining count;
            ' otherwise the full product price is the starting amount, and with no program
            ' selected the start stays 0.
            If rcCalDay.Checked Then       '--> 일할 계산인 경우
                If lvMemberProgram.SelectedItems.Count > 0 Then
                    Dim rcTmp As RcCode = RcCode.fnCtype(lvMemberProgram.SelectedItems(0).Tag)

                    If rcTmp.fnCode("UnlimitTF") Then       '--> 무제한인 경우는...
                        '--> 1. 요금 계산
                        Dim intTotalDay As Integer = (rcTmp.fnCode("LimitMonth") * 30) + rcTmp.fnCode("LimitDay")        '--> 전체일수
                        Dim dateEndDate As Date = rcTmp.fnCode("EndDate")       '--> 종료일
                        Dim intUse As Integer = 0       '--> 사용일
                        '--> 금액 계산
                        Dim intPrice As Integer = rcTmp.fnCode("ProductPrice")

                        '--> 남은 일수
                        If dateEndDate > Now Then
                            ' Counts the whole days from now until the end date; an end date
                            ' already past leaves 0 days, so the start amount is 0.
                            intUse = Math.Abs(DateDiff(DateInterval.Day, dateEndDate, Now))
                        Else
                            intUse = 0
                        End If

                        ' "/" yields a Double that is rounded into the Long; 270,000 over 90 days
                        ' gives 3,000 per day, and 20 remaining days give 60,000.
                        refundPrice = intPrice / intTotalDay
                        refundPrice *= intUse
                    Else
                        '--> 일할 계산은 하고 횟수는 차감되는 경우
                        refundPrice = CInt(rcTmp.fnCode("ProductPrice")) / rcTmp.fnCode("LimitCount")
                        refundPrice = refundPrice * rcTmp.fnCode("RemainCount")
                    End If


                    rcTmp = Nothing
                End If
            Else
                '--> 전액 환불인 경우는...
                If lvMemberProgram.SelectedItems.Count > 0 Then
                    Dim rcTmp As RcCode = RcCode.fnCtype(lvMemberProgram.SelectedItems(0).Tag)
                    ' Full refund starts from the product price of the selected program, not from
                    ' the amounts actually paid.
                    refundPrice += rcTmp.fnCode("ProductPrice")
                    rcTmp = Nothing
                End If
            End If

            '--> 차감
            refundPrice -= CDbl(txtSalePrice.GetMoneyValue) + intUncollectSum

            If rcCeiling.Checked Then       '--> 절사하기
                ' Rounds down to the thousand: 253,400 becomes 253,000, and a negative -1,500
                ' becomes -2,000.
                refundPrice = Math.Floor(refundPrice / 1000) * 1000
            End If

            ' This is only a suggestion; the user can edit the field before confirming, and btnOk
            ' sends whatever it then holds.
            txtRefundPrice.SetMoneyValue = refundPrice

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            '---> 커서 변경
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub lvMemberPayment_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvMemberPayment.ItemChecked
        ' Checking or unchecking any payment row reruns the calculation so the totals track the
        ' checked set.
        sbUpdateRefundPrice()
    End Sub

    Private Sub txtSalePrice_TextChanged(sender As Object, e As EventArgs) Handles txtSalePrice.TextChanged
        sbUpdateRefundPrice()
    End Sub

    Private Sub btnSale5per_Click(sender As Object, e As EventArgs) Handles btnSale5per.Click
        ' Discount is 5 percent of the overall checked total, rounded up; 123,450 gives 6,173.
        txtSalePrice.SetMoneyValue = Math.Ceiling((intAllSum * 5) / 100)
        sbUpdateRefundPrice()
    End Sub

    Private Sub btnSale10per_Click(sender As Object, e As EventArgs) Handles btnSale10per.Click
        txtSalePrice.SetMoneyValue = Math.Ceiling((intAllSum * 10) / 100)
        sbUpdateRefundPrice()
    End Sub

    Private Sub btnSale20per_Click(sender As Object, e As EventArgs) Handles btnSale20per.Click
        txtSalePrice.SetMoneyValue = Math.Ceiling((intAllSum * 20) / 100)
        sbUpdateRefundPrice()
    End Sub

    Private Sub btnSale30per_Click(sender As Object, e As EventArgs) Handles btnSale30per.Click
        txtSalePrice.SetMoneyValue = Math.Ceiling((intAllSum * 30) / 100)
        sbUpdateRefundPrice()
    End Sub

    ''' <summary>
    ''' The handler takes no parameters, which VB allows for event handlers; toggling rounding
    ''' recomputes the refund.
    ''' </summary>
    Private Sub rcCeiling_CheckedChanged() Handles rcCeiling.CheckedChanged
        sbUpdateRefundPrice()
    End Sub

    ''' <summary>
    ''' Switching between pro-rata and full refund recomputes from the selected program.
    ''' </summary>
    Private Sub rcCalDay_CheckedChanged() Handles rcCalDay.CheckedChanged
        sbUpdateRefundPrice()
    End Sub

    ''' <summary>
    ''' A ListView also raises this event when the old item is deselected, so switching programs
    ''' passes through the empty-selection branch before the new one is loaded.
    ''' </summary>
    Private Sub lvMemberProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberProgram.SelectedIndexChanged
        ' With nothing selected the key returns to 0, the refund panel and options are disabled,
        ' and the payment list is emptied.
        If lvMemberProgram.SelectedItems.Count = 0 Then
            intMemberProgramKey = 0
            pnlRefund.Enabled = False
            rcCalDay.Enabled = False
            rcCeiling.Enabled = False
            lvMemberPayment.Items.Clear()
            Return
        End If

        Try
            ' The program key is read from the stored row's ProgramKey column before the payments
            ' are reloaded, because the payment query filters on it.
            intMemberProgramKey = RcCode.fnCtype(lvMemberProgram.SelectedItems(0).Tag).fnCodeRow("ProgramKey")
            pnlRefund.Enabled = True
            rcCalDay.Enabled = True
            rcCeiling.Enabled = True
            sbUpdateList_MemberPayment()
            sbUpdateRefundPrice()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub cboPayMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPayMethod.SelectedIndexChanged
        ' Returns while the combo has no items, so nothing runs before the pay methods are filled.
        If cboPayMethod.Items.Count = 0 Then Return

        Try
            ' Bank transfer refills the second combo with banks, card refills it with card
            ' companies, and both enable it.
            If RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboBank(cboBank, "은행 선택")
                cboBank.Enabled = True
            ElseIf RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboCredit(cboBank, "카드 선택")
                cboBank.Enabled = True
            Else
                ' Other methods only disable the combo and leave its items in place; btnOk then
                ' sends an empty bank name for them.
                cboBank.Enabled = False
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try


    End Sub
End Class
