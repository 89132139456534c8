''' <summary>
''' Dialog where the user chooses between a tax invoice and a cash receipt for a payment, and enters
''' the cash receipt number. On load and after company info is edited, it reads the user's company
''' record through a stored procedure and fills the fields, disabling the tax invoice option for
''' non-businesses. The radio handlers swap the visible panel and the default number. After OK, the
''' caller reads the choices through the public getter functions.
''' </summary>
Public Class frmSmsPayStep4
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Business number with dashes removed, or empty when fewer than 10 characters remain; used as
    ''' the default cash number for business expense receipts.
    ''' </summary>
    Private strBusinessNum As String = ""

    Private Sub frmSmsPayStep4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        update_info()

    End Sub


    Public Function fnGetTaxReqTF() As Boolean
        '세금계산서 발행여부
        fnGetTaxReqTF = rsTaxReqTF.Checked

    End Function

    ''' <summary>
    ''' Returns 1 when rsCashReceiptUse is checked and 2 otherwise, matching the codes noted below.
    ''' </summary>
    Public Function fnGetCashReceiptUse() As Integer

        '1:개인소득공제용, 2:사업자지출증빙용
        fnGetCashReceiptUse = IIf(rsCashReceiptUse.Checked, 1, 2)
    End Function

    Public Function fnGetCashNumber() As String

        fnGetCashNumber = txtCashNumber.Text
    End Function

    '사업장정보
    Private Sub update_info()
        Try

            Me.Cursor = Cursors.WaitCursor
            ' Fields are overwritten for each returned row, so if several rows come back the last
            ' one wins.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT", _
                                 New System.Data.SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then

                For Each item As DataRow In dt.Rows
                    '사업자 아니면 세금계산서 사용불가
                    If Not CBool(item("CompanyTF")) Then
                        Me.rsTaxReqTF.Checked = False
                        rsTaxReqTF.Enabled = False
                    End If

                    ' For example "123-45-67890" becomes "1234567890" and is kept, while "12-34"
                    ' becomes "1234" and is cleared.
                    strBusinessNum = item("BusinessNum").ToString.Replace("-", "")

                    If strBusinessNum.Length < 10 Then
                        strBusinessNum = ""
                    End If

                    txtCompanyTitle.Text = item("CompanyTitle").ToString
                    txtOwnerName.Text = item("OwnerName").ToString
                    ' The three boxes are filled only when there are at least three dash-separated
                    ' parts; otherwise they keep their earlier text.
                    If item("BusinessNum").ToString.Split("-"c).Length >= 3 Then
                        txtBusinessNum1.Text = item("BusinessNum").ToString.Split("-"c)(0)
                        txtBusinessNum2.Text = item("BusinessNum").ToString.Split("-"c)(1)
                        txtBusinessNum3.Text = item("BusinessNum").ToString.Split("-"c)(2)
                    End If

                    If item("CashNumber").ToString.Length > 0 Then
                        txtCashNumber.Text = item("CashNumber").ToString
                        ' Changing this check can fire rsCashReceiptUse_CheckedChanged, which may
                        ' replace the number just loaded.
                        rsCashReceiptUse.Checked = (item("CashReceiptUse") = 1)
                    Else
                        txtCashNumber.Text = VARS.VARS_LOGIN_USER_MOBILE
                    End If

                Next

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Only the cash receipt path is validated. An 11-character mobile number passes the 10 to
        ' 12 length check, and 9 characters fail.
        If rsTaxReqTF.Checked = False Then

            If txtCashNumber.Text.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("현금영수증 발행용 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If txtCashNumber.Text.Length < 10 Or txtCashNumber.Text.Length > 12 Then
                FUNC_MSGBOX.ShowMsg("현금영수증 발행용 번호를 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCompanyInfoModify_Click(sender As Object, e As EventArgs) Handles btnCompanyInfoModify.Click
        Try
            Using sForm As New frmConfigCompanyInfo(0)
                sForm.ShowDialog()
            End Using
            ' Reloads so that an edited business status or number takes effect here.
            update_info()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub rsTaxReqTF_CheckedChanged() Handles rsTaxReqTF.CheckedChanged
        If rsTaxReqTF.Checked Then
            pnlTax.Visible = True
            pnlCashReceipt.Visible = False
        Else
            pnlTax.Visible = False
            pnlCashReceipt.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Personal use swaps in the mobile number only while the box still holds the business number,
    ''' which keeps numbers the user typed. Business use always overwrites, possibly with an empty
    ''' string.
    ''' </summary>
    Private Sub rsCashReceiptUse_CheckedChanged() Handles rsCashReceiptUse.CheckedChanged
        If rsCashReceiptUse.Checked Then
            If txtCashNumber.Text = strBusinessNum Then
                txtCashNumber.Text = VARS.VARS_LOGIN_USER_MOBILE
            End If
        Else
            txtCashNumber.Text = strBusinessNum
        End If
    End Sub
End Class
