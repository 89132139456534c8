''' <summary>
''' Application for an add-on service (service 1: call recording) for the shop: contact name, phone
''' and a note go to the vendor as an admin push, as the other application forms do.
''' </summary>
Public Class frmStoreContactAdd
    Inherits frmRcDialog

    ''' <summary>
    ''' Keys taken from the caller and sent unchanged with the application.
    ''' </summary>
    Private intServiceDiv, intProjectKey, intUserKey As Integer
    Private txtName, txtTel, txtMemo As TextBox

    Public Sub New(intService As Integer, intProject As Integer, intUser As Integer, iconProgram As Icon)
        intServiceDiv = intService
        intProjectKey = intProject
        intUserKey = intUser
        sbSetForm("서비스 신청", iconProgram, 340, 230)
        fnAddLabel("담당자", 12, 16, 70, 20)
        txtName = fnAddTextBox(86, 12, 242)
        fnAddLabel("연락처", 12, 48, 70, 20)
        txtTel = fnAddTextBox(86, 44, 242)
        fnAddLabel("문의 내용", 12, 80, 70, 20)
        txtMemo = fnAddTextBox(86, 76, 242, 100, True)
        Dim btnOk As RiverButton = fnAddButton("신청", 142, 190, 90)
        ' OK has its own handler, so the form closes only after the application has been sent.
        AddHandler btnOk.Click, AddressOf btnOk_Click
        CancelButton = fnAddButton("취소", 238, 190, 90, DialogResult.Cancel)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        ' Name and phone are both required once spaces are trimmed. The note may be empty.
        If txtName.Text.Trim.Length = 0 Or txtTel.Text.Trim.Length = 0 Then
            MsgBox("담당자와 연락처를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Routing data for the push: msgType marks it as a service request, and etcKey carries the
        ' service number given to the constructor.
        Dim objData As New Dictionary(Of String, String) From {
            {"msgType", "reqservice"}, {"projectKey", intProjectKey.ToString}, {"userKey", intUserKey.ToString}, {"etcKey", intServiceDiv.ToString}}
        Dim strMessage As String = "▶담당자: " & txtName.Text.Trim & vbCrLf & "▶연락처: " & txtTel.Text.Trim & vbCrLf & txtMemo.Text.Trim
        ' Only the reply "OK" counts as success. Any other reply keeps the form open with what was
        ' entered.
        If RcSms.fnPushSendAdmin("01000001234", "서비스 신청", strMessage, objData) = "OK" Then
            MsgBox("신청이 완료되었습니다. 확인 후 연락드리겠습니다.", MsgBoxStyle.Information)
            ' Setting DialogResult closes the modal dialog with OK.
            DialogResult = DialogResult.OK
        Else
            MsgBox("신청할 수 없습니다. 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
