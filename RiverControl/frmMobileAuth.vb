Imports System.Data.SqlClient

''' <summary>
''' Mobile verification: sends a four-digit number by SMS (CS_SMS_SEND_ADMIN, as sign-up does) and
''' returns OK when the number typed back matches; fnGetNumber is then the verified mobile. A
''' mobile handed in by the caller cannot be changed.
''' </summary>
Public Class frmMobileAuth
    Inherits frmRcDialog

    Private strProgramTitle As String
    Private txtMobile, txtAuthNum As TextBox
    Private strAuthNum As String = ""
    Private strAuthMobile As String = ""

    Public Sub New(strTitle As String, iconProgram As Icon)
        Me.New(strTitle, "", iconProgram)
    End Sub

    Public Sub New(strTitle As String, strMobile As String, iconProgram As Icon)
        strProgramTitle = strTitle
        sbSetForm(strTitle & " 휴대폰 인증", iconProgram, 340, 150)
        fnAddLabel("휴대폰 번호", 12, 16, 80, 20)
        txtMobile = fnAddTextBox(96, 12, 130)
        txtMobile.Text = strMobile
        ' A mobile handed in by the caller locks the box, so the code can only go to that number;
        ' with the empty default from the shorter constructor the user types it.
        txtMobile.ReadOnly = strMobile.Length > 0
        AddHandler fnAddButton("인증번호 전송", 232, 10, 96).Click, AddressOf btnSend_Click
        fnAddLabel("인증번호", 12, 52, 80, 20)
        txtAuthNum = fnAddTextBox(96, 48, 130)
        Dim btnOk As RiverButton = fnAddButton("확인", 144, 110, 90)
        AddHandler btnOk.Click, AddressOf btnOk_Click
        AcceptButton = btnOk
        CancelButton = fnAddButton("취소", 238, 110, 90, DialogResult.Cancel)
    End Sub

    Public ReadOnly Property fnGetNumber As String
        Get
            Return strAuthMobile
        End Get
    End Property

    Private Sub btnSend_Click(sender As Object, e As EventArgs)
        ' Hyphens and spaces are dropped before the check, so "010-1234-5678" becomes
        ' "01012345678" (11 characters, starts with "01") and passes, while "02-123-4567" is
        ' rejected.
        Dim strMobile As String = txtMobile.Text.Replace("-", "").Trim
        If strMobile.Length < 10 OrElse Not strMobile.StartsWith("01") Then
            MsgBox("휴대폰 번호를 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A new code replaces any earlier one on each send, so only the most recently sent number
        ' is accepted.
        strAuthNum = RcUserLib.fnGetRandomString(4, True)
        Dim result As Object = RcDbReq.fnGetServerReqScalar("CS_SMS_SEND_ADMIN",
                                                           New SqlParameter("@Phone", strMobile),
                                                           New SqlParameter("@Message", "[" & strProgramTitle & "] 인증번호 [" & strAuthNum & "]를 정확히 입력하여 주세요."),
                                                           New SqlParameter("@MsgMemo", "휴대폰인증"))
        ' A Nothing result becomes "" and Val gives 0, so a missing or non-numeric reply counts as
        ' failure; only a positive number counts as sent.
        If Val(If(result, "").ToString) > 0 Then
            ' The number is recorded when the send succeeds, not when the code is confirmed, and
            ' editing the box later does not change it.
            strAuthMobile = strMobile
            MsgBox("인증번호를 전송하였습니다.", MsgBoxStyle.Information)
            txtAuthNum.Focus()
        Else
            ' Clearing the code makes OK ask for a new send rather than accept a code from an
            ' earlier SMS.
            strAuthNum = ""
            MsgBox("인증번호 전송에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        If strAuthNum.Length = 0 Then
            MsgBox("인증번호를 먼저 전송하여 주세요.", MsgBoxStyle.Exclamation)
        ElseIf txtAuthNum.Text.Trim <> strAuthNum Then
            MsgBox("인증번호 확인 후 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
