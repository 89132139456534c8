''' <summary>
''' Step 2 of the payment wizards (SMS credit, KSNET terminal, member-limit release): the payer's
''' name, mobile and e-mail, read by the caller after OK and handed to frmSmsPayStep3.
''' </summary>
Public Class frmSmsPayStep2

    ''' <summary>
    ''' An empty name from the caller falls back to the login user's name in Load.
    ''' </summary>
    Private strSeedUserName As String = ""

    Public Sub New(strUserName As String)
        InitializeComponent()
        strSeedUserName = strUserName
    End Sub

    Private Sub frmSmsPayStep2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUserName.Text = IIf(strSeedUserName.Length > 0, strSeedUserName, VARS_LOGIN_USER_NAME)
        txtUserMobile.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(VARS_LOGIN_USER_MOBILE)
    End Sub

    Public Function fnGetUserName() As String
        Return txtUserName.Text.Trim
    End Function
    Public Function fnGetUserMobile() As String
        ' Hyphens are removed, so "010-1234-5678" returns 11 digits.
        Return txtUserMobile.Text.Replace("-", "").Trim
    End Function
    Public Function fnGetUserEmail() As String
        Return txtUserEmail.Text.Trim
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnGetUserName().Length = 0 Then
            FUNC_MSGBOX.ShowMsg("결제자 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtUserName.Focus() : Exit Sub
        End If
        ' The length is checked after hyphen removal, so a number with fewer than 10 digits is
        ' refused.
        If fnGetUserMobile().Length < 10 Then
            FUNC_MSGBOX.ShowMsg("결제자 휴대폰 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtUserMobile.Focus() : Exit Sub
        End If
        ' E-mail is optional and is validated only when something was entered.
        If fnGetUserEmail().Length > 0 AndAlso Not RiverControl.RcUserLib.fnValidEmailTF(fnGetUserEmail()) Then
            FUNC_MSGBOX.ShowMsg("이메일 주소를 확인하여 주세요.", MsgBoxStyle.Exclamation) : txtUserEmail.Focus() : Exit Sub
        End If
        ' DialogResult is set only after every check passes, and the caller then reads the
        ' getters.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
