' Lets the logged-in user ask for confirmation of a bank deposit made for an SMS credit top-up. On
' load, update_payment shows the current SMS balance and fills lvPayment with recent payment
' orders. It counts the orders still waiting for a deposit in intUnPayCount. fnFormValidCheck uses
' that count, and the row stored in each item's Tag, to match the entered deposit against a
' waiting order. btnOk_Click sends the banking request only after that check passes; otherwise it
' re-enables the controls the check disabled.
Imports RiverControl

Public Class frmPaySmsConfirmReq
    ''' <summary>
    ''' Number of listed orders that are neither paid, cancelled nor refunded; only update_payment
    ''' raises it, and zero blocks a confirmation request.
    ''' </summary>
    Private intUnPayCount As Integer = 0

    Private Sub frmPaySmsConfirmReq_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '주문 내역을 조회
        update_payment()
        ' With no waiting order there is nothing to match a deposit against, so the user is
        ' offered a new top-up request instead; a successful request ends this dialog with Cancel.
        If intUnPayCount = 0 Then
            If FUNC_MSGBOX.ShowMsg("입금 대기 상태의 주문 내역이 없습니다." + vbNewLine +
                                   "문자 신청 등의 주문이 없으면, 입금을 하더라도 처리가 불가합니다." + vbNewLine +
                                   vbNewLine +
                                   "지금 문자 충전을 신청하시겠습니까?",
                                   MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = DialogResult.Yes Then
                If FUNC_SMS.sbSmsPayReq(0, "") = True Then
                    DialogResult = DialogResult.Cancel
                End If
            End If
        End If
    End Sub

    Private Sub update_payment()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
                                            )
            If dt.Rows.Count > 0 Then
                ' If several user rows come back, the last row's balance is the one shown.
                For Each r As DataRow In dt.Rows
                    txtSmsMoney.Text = RcUserLib.fnFormatComma(r("SmsMoney").ToString) + "원"
                Next
            End If

            ' Orders are read from seven days ago up to one day ahead, so anything registered
            ' today is included.
            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_PAY_SELECT",
                                            New SqlClient.SqlParameter("@ProjectKey", 31),
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@PayTF", -1),
                                            New SqlClient.SqlParameter("@CancelTF", -1),
                                            New SqlClient.SqlParameter("@StartDate", Now.AddDays(-7)),
                                            New SqlClient.SqlParameter("@EndDate", Now.AddDays(+1))
                                            )
            ' Redrawing is paused while the items are rebuilt; the matching EndUpdate is in
            ' Finally, so the list redraws even when a query throws.
            lvPayment.BeginUpdate()
            lvPayment.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    With lvPayment.Items.Add("", 0)
                        ' Without this the per-subitem ForeColor values set below would be
                        ' ignored.
                        .UseItemStyleForSubItems = False
                        ' The whole row is kept in Tag so fnFormValidCheck can read PayTF and
                        ' ReqPrice back later.
                        .Tag = New RcCode("", r)
                        .Text = RcUserLib.fnFormatDate(CDate(r("RegDate")))
                        .SubItems.Add(r("PayDivName")).ForeColor = Color.FromArgb(CInt(r("PayTextColor")))
                        .SubItems.Add(RcUserLib.fnFormatComma(r("ReqPrice").ToString))
                        .SubItems.Add(r("UserName").ToString)
                        ' Cases are tested in order, so a row flagged both paid and cancelled
                        ' shows as completed; only rows with all three flags false count as
                        ' waiting.
                        Select Case True
                            Case CBool(r("PayTF"))
                                .SubItems.Add("처리 완료").ForeColor = Color.MediumSeaGreen
                            Case CBool(r("CancelTF"))
                                .SubItems.Add("취소").ForeColor = Color.OrangeRed
                            Case CBool(r("RefundTF"))
                                .SubItems.Add("환불").ForeColor = Color.OrangeRed
                            Case Else
                                intUnPayCount += 1
                                .SubItems.Add("입금 대기").ForeColor = Color.DodgerBlue
                        End Select
                    End With
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvPayment.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnFormValidCheck() As Boolean
        ' Controls are disabled before any check; every False return leaves them disabled, and
        ' btnOk_Click re-enables them.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If intUnPayCount = 0 Then
            FUNC_MSGBOX.ShowMsg("충전 신청 내역이 없습니다. 내역이 없으면 입금 처리가 불가합니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtUserName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("실제 입금자 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If CInt(txtPayPrice.GetMoneyValue) = 0 Then
            FUNC_MSGBOX.ShowMsg("실제 입금하신 금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If txtPayDate.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("입금 일시를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '입금 대기 중인 완료되지 않은 충전 내역에서, 입금 금액과 같은 내역이 존재하는지 체크
        Dim is_correct_pay As Boolean = False
        ' A row matches when its PayTF is false and its ReqPrice equals the entered amount;
        ' CancelTF and RefundTF are not consulted here. For example, entering 10,000 with a 10,000
        ' order listed matches, while 15,000 leads to the new-request prompt.
        For Each li As ListViewItem In lvPayment.Items
            Dim rc As RcCode = RcCode.fnCtype(li.Tag)
            If CBool(rc.fnCode("PayTF")) = False AndAlso CInt(txtPayPrice.GetMoneyValue) = CInt(rc.fnCode("ReqPrice")) Then
                is_correct_pay = True
            End If
        Next

        '입금액과 같은 금액의 충전 내역이 없으면, 새로 신청
        If is_correct_pay = False Then
            If FUNC_MSGBOX.ShowMsg("실제 입금액과 일치하는 주문 내역이 없습니다." + vbNewLine + "금액이 다르면 입금 처리가 불가합니다." + vbNewLine & vbNewLine + "지금 입금 금액으로 문자 충전을 신청하시겠습니까?",
                                   MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = DialogResult.Yes Then
                If FUNC_SMS.sbSmsPayReq(txtPayPrice.GetMoneyValueInt, txtUserName.Text) Then
                    DialogResult = DialogResult.Cancel
                End If
                Return False
            Else
                Return False
            End If
        Else
            '입금 요청 여부를 확인
            If FUNC_MSGBOX.ShowMsg("입금 확인 요청을 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' A False result has left the panel and both buttons disabled, so they are restored before
        ' leaving.
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Sends the typed depositor name, amount and date together with the logged-in user's
            ' key, name and mobile.
            If RcSms.fnSmsBankingReq(31, "엔트로FIT",
                                     VARS.VARS_LOGIN_USER_KEY,
                                     VARS.VARS_LOGIN_USER_NAME,
                                     VARS.VARS_LOGIN_USER_MOBILE,
                                     txtUserName.Text,
                                     txtPayPrice.GetMoneyValueInt,
                                     txtPayDate.Text) = True Then
                FUNC_MSGBOX.ShowMsg("입금 확인 요청이 완료되었습니다." + vbNewLine +
                                    "확인 후 즉시 처리를 하도록 하겠습니다. 감사합니다.",
                                    MsgBoxStyle.Information)
                DialogResult = DialogResult.OK
            Else
                FUNC_MSGBOX.ShowMsg("입금 확인 요청을 할 수 없습니다. 고객센터로 문의하여 주세요.",
                                    MsgBoxStyle.Exclamation)
                ' Both outcomes close with OK, so the caller cannot tell success from failure by
                ' DialogResult alone.
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Restores the controls fnFormValidCheck disabled, including after an exception.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
