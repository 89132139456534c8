' Collects the amount a user wants to add to an SMS balance and returns it to the caller as a
' dialog result. On load, the form checks identity verification and sets a default amount. It then
' runs two stored procedures: one shows the current SMS balance, and the other may replace the
' default with the company's SMS price. Increment buttons and typing change the amount, and
' TextChanged caps it at 1,000,000. OK runs the validation and then closes with DialogResult.OK,
' after which the caller reads the amount through fnGetPayPrice.
Imports System.Data
Imports System.Data.SqlClient
Imports RiverControl.RcUserLib

Public Class frmSmsPayStep1

    Private Sub frmSmsPayStep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '본인인증 여부 확인
        If VARS_LOGIN_NAME_AUTH_TF = False Then
            FUNC_MSGBOX.ShowMsg("본인인증을 하지 않은 경우 결제를 진행할 수 없습니다.", MsgBoxStyle.Exclamation)
            ' Marks the dialog as cancelled for unverified users, but the rest of the load steps
            ' below still run.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

        ' 50,000 is the starting amount, and update_info replaces it only when the company's
        ' SmsPrice is positive.
        txtRechargeMoney.SetMoneyValue = "50000"
        Call update_info()
    End Sub

    ''' <summary>
    ''' The caller reads this after the dialog returns OK, so it reflects the validated, capped
    ''' amount.
    ''' </summary>
    Public Function fnGetPayPrice() As Integer
        Return txtRechargeMoney.GetMoneyValueInt
    End Function
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            '데이터 조회
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_USEINFO_SELECT", New SqlClient.SqlParameter() {
        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            })
            ' Each row overwrites the balance text, so with several rows the last one is shown.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtSmsMoney.Text = fnFormatComma(dr("SmsMoney").ToString()) & "원"
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT", New SqlClient.SqlParameter() {
        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            })
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' A zero or negative SmsPrice leaves the 50,000 default in place.
                    If CInt(dr("SmsPrice")) > 0 Then
                        txtRechargeMoney.SetMoneyValue = CStr(dr("SmsPrice"))
                    End If
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Function fnFormValidCheck() As Boolean


        ' Inputs are disabled before the checks run, and btnOk_Click re-enables them on every
        ' path.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False
        If CInt(txtRechargeMoney.GetMoneyValue) = 0 Then
            FUNC_MSGBOX.ShowMsg("충전 신청할 금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If CInt(txtRechargeMoney.GetMoneyValue) < 10000 Then
            FUNC_MSGBOX.ShowMsg("최소 충전 금액은 10,000원 이상입니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Amounts over 100,000 need confirmation: for 150,000, answering No rejects it and Yes
        ' accepts it.
        If CInt(txtRechargeMoney.GetMoneyValue) > 100000 Then
            Dim res = FUNC_MSGBOX.ShowMsg("10만원을 초과한 금액을 충전할 경우 [무통장 결제]로만 충전을 할 수 있습니다. 계속하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If res = Windows.Forms.DialogResult.No Then
                Return False
            End If

        End If
        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Return
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            '결제 페이지로 이동
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub



    ''' <summary>
    ''' Each click adds 100,000, and TextChanged then clamps the total, so 950,000 becomes
    ''' 1,000,000.
    ''' </summary>
    Private Sub btn10Milion_Click(sender As Object, e As EventArgs) Handles btn10Milion.Click
        txtRechargeMoney.SetMoneyValue = CStr(CInt(txtRechargeMoney.GetMoneyValue) + 100000)
    End Sub

    Private Sub btn1Milion_Click(sender As Object, e As EventArgs) Handles btn1Milion.Click
        txtRechargeMoney.SetMoneyValue = CStr(CInt(txtRechargeMoney.GetMoneyValue) + 10000)
    End Sub

    Private Sub btn5Thousand_Click(sender As Object, e As EventArgs) Handles btn5Thousand.Click
        txtRechargeMoney.SetMoneyValue = CStr(CInt(txtRechargeMoney.GetMoneyValue) + 5000)
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        txtRechargeMoney.SetMoneyValue = "0"
    End Sub

    Private Sub txtRechargeMoney_TextChanged(sender As Object, e As EventArgs) Handles txtRechargeMoney.TextChanged
        ' This cap applies however the value was set, whether by typing, the buttons or
        ' update_info.
        If CInt(txtRechargeMoney.GetMoneyValue) > 1000000 Then '일백만원초과 불가
            txtRechargeMoney.SetMoneyValue = "1000000"
        End If
    End Sub
End Class
