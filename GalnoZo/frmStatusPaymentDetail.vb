' Lists payments for a date range by calling the CS_MEMBER_PAYMENT_SELECT procedure and filling
' lvMember with one item per returned row. The range starts as the single date passed to the
' constructor. Each item keeps its source DataRow in its Tag, and the selection handler reads
' MemberKey and PaymentKey from it into two fields. The modify button and a double-click both pass
' those keys to the payment edit routine, and the list is reloaded when that routine reports
' success. Changing the date, pressing Enter in the keyword box or clicking search also reloads
' the list.
Imports RiverControl

Public Class frmStatusPaymentDetail

    ''' <summary>
    ''' Date used to seed the range picker on load; the constructor replaces the default with its
    ''' argument.
    ''' </summary>
    Private dtpSeedDate As Date = Now
    ''' <summary>
    ''' Keys of the selected payment row. 0 means no row is selected, which sbAccountModify checks
    ''' before opening the editor.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private intPaymentKey As Integer = 0

    Public Sub New(ByVal SeedDate As Date)
        ' 이 호출은 디자이너에 필요합니다.
        Me.InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        dtpSeedDate = SeedDate
    End Sub

    Private Sub frmStatusPaymentDetail_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Start and end are both set to the seed date before the first query, so the initial list
        ' covers only that one day.
        dtpPaymentDate.fnSetStartDate = dtpSeedDate
        dtpPaymentDate.fnSetEndDate = dtpSeedDate

        update_list()
    End Sub


#Region "UpdateList"
    Private Sub update_list()

        Try
            Cursor = Cursors.WaitCursor

            'DataRow 추가 정리
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT", New System.Data.SqlClient.SqlParameter() _
            {
              New System.Data.SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
              New System.Data.SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
              New System.Data.SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
              New System.Data.SqlClient.SqlParameter("@UserName", ""),
              New System.Data.SqlClient.SqlParameter("@MemberGroupKey", 0),
              New System.Data.SqlClient.SqlParameter("@ProductGroupKey", 0),
              New System.Data.SqlClient.SqlParameter("@ProductKey", 0),
              New System.Data.SqlClient.SqlParameter("@PayMethod", ""),
              New System.Data.SqlClient.SqlParameter("@PayBank", ""),
              New System.Data.SqlClient.SqlParameter("@StartDate", dtpPaymentDate.fnGetStartDate),
              New System.Data.SqlClient.SqlParameter("@EndDate", dtpPaymentDate.fnGetEndDate),
              New System.Data.SqlClient.SqlParameter("@RefundTF", True),
              New System.Data.SqlClient.SqlParameter("@SearchKeyword", txtPaySearchKeyword.Text)
            })

            ' Per-method counts and PayPrice sums, plus those for rows with a cash receipt, are
            ' gathered while the rows are added.
            Dim intPayCashCount As Integer = 0
            Dim lngPayCashAmount As Long = 0
            Dim intPayCardCount As Integer = 0
            Dim lngPayCardAmount As Long = 0
            Dim intPayBankCount As Integer = 0
            Dim lngPayBankAmount As Long = 0
            Dim intPayEtcCount As Integer = 0
            Dim lngPayEtcAmount As Long = 0
            Dim intCashReceiptCount As Integer = 0
            Dim lngCashReceiptAmount As Long = 0


            ' BeginUpdate suspends redrawing while items are rebuilt; the matching EndUpdate is in
            ' Finally.
            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            Dim strProduct As String = ""
            If dt.Rows.Count > 0 Then
                For Each RowX As DataRow In dt.Rows

                    With lvMember.Items.Add("", 0)
                        ' Needed so the ForeColor set on the price, method and receipt subitems
                        ' takes effect instead of the item's own style.
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", RowX)
                        .Text = RowX("MemberNo").ToString
                        .SubItems.Add(RowX("MemberName").ToString)
                        .SubItems.Add(RowX("NickName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(RowX("Mobile").ToString))

                        'Product 쪼개서 입력
                        strProduct = RowX("ProductName")
                        If RowX("LockerName").ToString.Length > 0 Then
                            If strProduct.Length > 0 Then strProduct = strProduct & "+"
                            strProduct = strProduct & RowX("LockerName").ToString
                        End If
                        If RowX("WearName").ToString.Length > 0 Then
                            If strProduct.Length > 0 Then strProduct = strProduct & "+"
                            strProduct = strProduct & RowX("WearName").ToString
                        End If
                        If RowX("PayPrice") < 0 Then
                            strProduct = strProduct & " " & "환불"
                        End If

                        .SubItems.Add(strProduct)

                        .SubItems.Add(RcUserLib.fnFormatComma(RowX("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                        .SubItems.Add(RcUserLib.fnFormatComma(RowX("PayPrice").ToString)).ForeColor = Color.OrangeRed
                        .SubItems.Add(RcUserLib.fnFormatComma(RowX("UnPayPrice").ToString)).ForeColor = Color.DodgerBlue

                        ' The payment method text chooses the subitem colour and the tally the row
                        ' adds to. Any value other than 현금, 카드 or 무통장 falls into the other bucket
                        ' and is shown in violet with its own text.
                        Select Case RowX("PayMethod").ToString
                            Case "현금"
                                .SubItems.Add("현금").ForeColor = Color.MediumSeaGreen
                                intPayCashCount += 1
                                ' PayPrice is converted to Integer before being added to the Long
                                ' total, so negative refund amounts lower the sum.
                                lngPayCashAmount += CType(RowX("PayPrice"), Integer)
                            Case "카드"
                                .SubItems.Add("카드").ForeColor = Color.OrangeRed
                                intPayCardCount += 1
                                lngPayCardAmount += CType(RowX("PayPrice"), Integer)
                            Case "무통장"
                                .SubItems.Add("무통장").ForeColor = Color.DodgerBlue
                                intPayBankCount += 1
                                lngPayBankAmount += CType(RowX("PayPrice"), Integer)
                            Case Else
                                .SubItems.Add(RowX("PayMethod").ToString).ForeColor = Color.Violet
                                intPayEtcCount += 1
                                lngPayEtcAmount += CType(RowX("PayPrice"), Integer)

                        End Select

                        .SubItems.Add(RowX("PayBank").ToString)
                        .SubItems.Add(RcUserLib.fnFormatDate(CType(RowX("PayDate"), Date)))
                        .SubItems.Add(RowX("StartDate").ToString)
                        .SubItems.Add(RowX("EndDate").ToString)
                        .SubItems.Add(RowX("EtcMemo").ToString)

                        'Cash
                        If CType(RowX("CashReceiptTF"), Boolean) Then
                            .SubItems.Add("발행").ForeColor = Color.MediumSeaGreen
                            intCashReceiptCount += 1
                            lngCashReceiptAmount += CType(RowX("PayPrice"), Integer)
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        .SubItems.Add(RowX("PaymentUserName").ToString)

                    End With

                Next
            End If


        Catch ex As Exception
            ' A failure during the query or the fill is reported under the form's caption. Items
            ' added before the error stay in the list.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally

            ' Runs even after an error, so the list redraws and the wait cursor is reset.
            lvMember.EndUpdate()

            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Any change to the date range triggers a fresh query.
    ''' </summary>
    Private Sub dtpAccountDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpPaymentDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtAccountKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtPaySearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnAccountSearch_Click(sender As Object, e As EventArgs) Handles btnAccountSearch.Click
        update_list()
    End Sub

    Private Sub btnAccountModify_Click(sender As Object, e As EventArgs) Handles btnAccountModify.Click

        sbAccountModify()

    End Sub

    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick

        sbAccountModify()

    End Sub

    ''' <summary>
    ''' Shared by the modify button and double-click. It reloads only when fnMemberPaymentModify
    ''' returns True, so the list shows the saved change.
    ''' </summary>
    Private Sub sbAccountModify()

        If intPaymentKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            If FUNC_MEMBER.fnMemberPaymentModify(intMemberKey, intPaymentKey) Then
                update_list()
            End If

        End If

    End Sub

    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged
        ' With nothing selected, both keys return to 0, which makes sbAccountModify show the
        ' selection warning.
        If lvMember.SelectedItems.Count = 0 Then
            intMemberKey = 0
            intPaymentKey = 0
        Else
            Try
                ' Keys come from the row that update_list stored in the item's Tag. If a read
                ' fails, the error is reported and any key not yet read keeps its previous value.
                intMemberKey = RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberKey")
                intPaymentKey = RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("PaymentKey")

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Text, ex)
            End Try
        End If
    End Sub


#End Region

End Class
