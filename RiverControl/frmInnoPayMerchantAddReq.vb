Imports System.Data.SqlClient

''' <summary>
''' Registers the InnoPay merchant the user has contracted (merchant ID, licence key and cancel
''' password) as a request, CO_PG..CS_MERCHANT_INSERT; the row then shows as "신청" (REQ) until the
''' vendor confirms it. OK after a stored request. It takes no money.
''' </summary>
Public Class frmInnoPayMerchantAddReq
    Inherits frmRcDialog

    Public Property intProjectKey As Integer = 0
    Public Property intUserKey As Integer = 0
    Public Property strUserName As String = ""

    ''' <summary>
    ''' The ID and licence key are trimmed before use, while the cancel password is kept exactly as
    ''' typed and masked on screen.
    ''' </summary>
    Private txtMid, txtLicenseKey, txtCancelPwd As TextBox

    Public Sub New()
        sbSetForm("이노페이 가맹점 등록 신청", Nothing, 360, 176)
        fnAddLabel("이노페이와 계약한 가맹점 정보를 입력하여 주세요.", 12, 12, 336, 20)
        fnAddLabel("가맹점 ID", 12, 44, 90, 20)
        txtMid = fnAddTextBox(106, 40, 242)
        fnAddLabel("라이선스 키", 12, 76, 90, 20)
        txtLicenseKey = fnAddTextBox(106, 72, 242)
        fnAddLabel("취소 비밀번호", 12, 108, 90, 20)
        txtCancelPwd = fnAddTextBox(106, 104, 242)
        txtCancelPwd.UseSystemPasswordChar = True
        Dim btnOk As RiverButton = fnAddButton("신청", 162, 140, 90)
        AddHandler btnOk.Click, AddressOf btnOk_Click
        CancelButton = fnAddButton("취소", 258, 140, 90, DialogResult.Cancel)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        ' The password only has to be non-empty, so spaces alone pass, while an ID or key of only
        ' spaces counts as empty.
        If txtMid.Text.Trim.Length = 0 Or txtLicenseKey.Text.Trim.Length = 0 Or txtCancelPwd.Text.Length = 0 Then
            MsgBox("가맹점 ID, 라이선스 키, 취소 비밀번호를 모두 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The request carries the project, user and user name from the caller's properties; those
        ' stay 0 and "" when the caller sets none.
        Dim dt As DataTable = RcDbConn.fnGetExecProcSelectMsg("CO_PG..CS_MERCHANT_INSERT",
                                                               New SqlParameter("@ProjectKey", intProjectKey),
                                                               New SqlParameter("@UserKey", intUserKey),
                                                               New SqlParameter("@UserName", strUserName),
                                                               New SqlParameter("@mid", txtMid.Text.Trim),
                                                               New SqlParameter("@LicenseKey", txtLicenseKey.Text.Trim),
                                                               New SqlParameter("@CancelPwd", txtCancelPwd.Text))
        ' Success is a first-row, first-column value above zero; an empty table, zero, or text
        ' that Val reads as 0 is treated as refused.
        If dt.Rows.Count > 0 AndAlso Val(dt.Rows(0)(0).ToString) > 0 Then
            MsgBox("가맹점 등록 신청이 완료되었습니다. 확인 후 빠르게 처리하도록 하겠습니다.", MsgBoxStyle.Information)
            DialogResult = DialogResult.OK
        Else
            ' On refusal the dialog stays open, so the user can correct the entries and try again
            ' or cancel.
            MsgBox("가맹점 등록 신청을 할 수 없습니다. 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
