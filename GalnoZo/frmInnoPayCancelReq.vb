Imports System.Data.SqlClient
Imports RiverControl
''' <summary>
''' Cancels a payment made through InnoPay and, for account-transfer payments, refunds it to a bank
''' account. Load fills the read-only fields from the RcCode passed to the constructor and creates
''' the InnoPay object that btnOk later fills and sends, so Load must run before OK is clicked. For
''' pay method "08", the refund bank, account number and account owner are required. The owner name
''' comes from btnBankConfirm and is cleared whenever the bank or account changes, so these must be
''' confirmed again. A successful cancel logs the work and closes the dialog with OK.
''' </summary>
Public Class frmInnoPayCancelReq
    ''' <summary>
    ''' Member key from the caller; copied onto inno and passed to fnAddWorking after a successful
    ''' cancel.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private intTranKey As Integer = 0
    Private code As RiverControl.RcCode
    Private strMoid As String = ""
    ''' <summary>
    ''' Created in Load and reused by btnOk_Click.
    ''' </summary>
    Dim inno As RiverControl.InnoPay = Nothing

    Sub New(ByVal MemberKey As Integer, ByVal TranKey As Integer, ByVal codeData As RcCode)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        intMemberKey = MemberKey
        intTranKey = TranKey
        code = codeData
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    Private Sub frmInnoPayCancelReq_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-------------------------------------------------
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboPaymentUserName, "미지정")
        '-------------------------------------------------
        RcCombo.fnSetComboBank(Me.cboBankName, "은행 선택")

        ' All displayed values come from the RcCode row passed to the constructor.
        strMoid = code.fnCode("moid").ToString
        txtPayMethodName.Text = code.fnCode("PayMethodName").ToString
        txtAuthDate.Text = code.fnCode("pgAppDate").ToString
        txtAuthNum.Text = code.fnCode("approvalNo").ToString
        ' The approved amount is shown with comma formatting; btnOk cancels this same full amount.
        txtAmount.Text = RcUserLib.fnFormatComma(CStr(code.fnCode("approvalAmt")))

        inno = New InnoPay(31, VARS.VARS_LOGIN_USER_KEY)
        ' A non-empty cancelPwd means InnoPay already holds a password, so it is prefilled and the
        ' save checkbox is hidden.
        If inno.cancelPwd.Length > 0 Then
            txtCancelPassword.Text = inno.cancelPwd
            chkInnoPayPwdSaveTF.Visible = False
        Else
            chkInnoPayPwdSaveTF.Visible = True
        End If
        '계좌 연결
        If code.fnCode("payMethod").ToString <> "08" Then
            cboBankName.Enabled = False
            txtAccountNumber.Enabled = False
            btnBankConfirm.Enabled = False
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Checks run in order and stop at the first missing field.
        If txtCancelPassword.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("이노페이 취소 비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        If code.fnCode("payMethod").ToString = "08" Then    '계좌이체인 경우
            If cboBankName.fnGetSelectedKey = 0 Then
                FUNC_MSGBOX.ShowMsg("환불 받을 은행을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Return
            End If
            If txtAccountNumber.Text.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("환불 받을 계좌번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Return
            End If
            ' The owner is filled by a successful bank confirmation and cleared by any bank or
            ' account change.
            If txtBankOwner.Text.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("예금주를 확인하여 주세요.", MsgBoxStyle.Exclamation)
                Return
            End If
        End If

        Try

            Dim strCancelMsg As String = txtCancelMsg.Text
            ' An empty reason falls back to a default message.
            If strCancelMsg.Length = 0 Then
                strCancelMsg = "고객 취소 요청"
            End If

            inno.intMemberKey = intMemberKey
            inno.moid = CStr(code.fnCode("moid"))
            inno.tid = CStr(code.fnCode("transSeq"))

            ' Maps the stored pay method to the InnoPay service code. For example, "0108" and "09"
            ' both send "01", and "10" to "14" send "16". An unlisted method leaves svcCd as inno
            ' already holds it.
            Select Case code.fnCode("payMethod").ToString
                Case "01" : inno.svcCd = "04"
                Case "02" : inno.svcCd = "01"
                Case "03" : inno.svcCd = "01"
                Case "04" : inno.svcCd = "01"
                Case "05" : inno.svcCd = "01"
                Case "0108" : inno.svcCd = "01"
                Case "0110" : inno.svcCd = "01"
                Case "09" : inno.svcCd = "01"
                Case "06" : inno.svcCd = "07"
                Case "07" : inno.svcCd = "02"
                Case "08" : inno.svcCd = "03"
                Case "10", "11", "12", "13", "14" : inno.svcCd = "16" '카드온
            End Select
            inno.cancelAmt = CInt(code.fnCode("approvalAmt"))
            inno.cancelPwd = txtCancelPassword.Text
            inno.cancelMsg = strCancelMsg

            If code.fnCode("payMethod").ToString = "08" Then
                ' Refund bank code comes from column 2 of the selected bank, while the owner
                ' lookup uses column 1.
                inno.refundBankCd = CStr(cboBankName.fnGetSelectedRcCode.fnCode(2))
                inno.refundAcctNo = txtAccountNumber.Text
                inno.refundAcctNm = txtBankOwner.Text
            End If

            ' The checkbox decides whether the entered password is saved.
            Dim innoResult As RiverControl.InnoResult = inno.fnInnoPayCancel(chkInnoPayPwdSaveTF.Checked)
            ' result False shows a generic message. True with a code other than "2001" or "2211"
            ' shows the gateway message. In both cases the dialog stays open.
            If innoResult.result = True Then

                If innoResult.resultCode = "2001" Or innoResult.resultCode = "2211" Then
                    '결제 완료 -> 취소 처리
                    If code.fnCode("payMethod").ToString = "01" Then
                        ' Only pay method "01" also updates the transaction through this stored
                        ' procedure.
                        DBCONN.fnGetExecProcScalar(2, "CO_PG..CS_TRAN_UPDATE_CANCEL", New SqlClient.SqlParameter("@ProjectKey", 31), New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), New SqlClient.SqlParameter("@TranKey", code.fnCode("TranKey")))
                    End If

                    fnAddWorking(WORK_DELETE, "온라인 거래 취소", intMemberKey)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    FUNC_MSGBOX.ShowMsg(innoResult.resultMsg, MsgBoxStyle.Exclamation)
                End If
            Else
                FUNC_MSGBOX.ShowMsg("거래를 취소 할 수 없습니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            ' Errors, including a non-numeric approvalAmt in CInt, are reported and the form stays
            ' open.
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnBankConfirm_Click(sender As Object, e As EventArgs) Handles btnBankConfirm.Click
        If cboBankName.fnGetSelectedKey = 0 Then
            FUNC_MSGBOX.ShowMsg("은행을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        If txtAccountNumber.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("계좌번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim strResult As String = ""
        Dim strName As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            '은행 코드 가져오기
            Dim strBankCode As String = CStr(cboBankName.fnGetSelectedRcCode.fnCode(1))
            If strBankCode.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("예금주를 조회할 수 없는 은행입니다.", MsgBoxStyle.Exclamation)
                Return
            End If

            ' The request is signed with an MD5 of the key, the bank code and the account number.
            Dim strMD As String = RcUserLib.fnGetMD5("YOUR_HASH_KEY" & strBankCode & txtAccountNumber.Text)
            Dim strCsidRet As String = RcUserLib.fnHttpWebReq("http://bankname.example/kb/getBankingName.aspx?mnrcvBnkCd=" & Uri.EscapeDataString(strBankCode) & "&mnrcvAcno=" & Uri.EscapeDataString(txtAccountNumber.Text) & "&hash=" & strMD, "", "POST", "UTF-8", "")

            ' Reply format is a two-character status followed by the name. For example, "OKabc"
            ' gives status "OK" and name "abc".
            If strCsidRet.Length >= 2 Then
                strResult = strCsidRet.Substring(0, 2)
                strName = strCsidRet.Substring(2)
            Else
                strName = "예금주를 조회할 수 없습니다. 잠시 후 다시 시도하여 주세요."
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Only status "OK" fills the owner field; otherwise strName is shown as the message.
        If strResult.Equals("OK") Then
            txtBankOwner.Text = strName
            FUNC_MSGBOX.ShowMsg("예금주 확인이 완료되었습니다.", MsgBoxStyle.Information)
        Else
            FUNC_MSGBOX.ShowMsg(strName, MsgBoxStyle.Exclamation)
        End If


    End Sub

    Private Sub cboBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBankName.SelectedIndexChanged
        ' Clears the confirmed owner so a changed bank needs a new confirmation.
        txtBankOwner.Text = ""
    End Sub

    Private Sub txtAccountNumber_TextChanged(sender As Object, e As EventArgs) Handles txtAccountNumber.TextChanged
        ' Same rule for a changed account number.
        txtBankOwner.Text = ""
    End Sub
End Class
