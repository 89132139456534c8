''' <summary>
''' Tells the owner that the account's messages were reported as spam and sending is restricted.
''' OK, possible only after ticking the pledge, lets the caller lift the restriction.
''' </summary>
Public Class frmSpamNotice
    Inherits frmRcDialog

    Public Sub New(iconProgram As Icon, strUserName As String)
        Dim txt As TextBox = fnSetNotice("스팸 신고 안내", iconProgram,
                    strUserName & "님의 계정에서 보낸 메시지가 스팸으로 신고되어 메시지 발송이 제한되었습니다." & vbCrLf & vbCrLf &
                    "광고성 메시지는 (광고) 표시, 수신 동의, 무료 수신거부 안내를 지켜 보내야 합니다." & vbCrLf &
                    "아래 내용에 동의하시면 발송 제한이 해제됩니다.",
                    "제한 해제", "닫기")
        txt.Height = 164
        Dim chkAgree As New CheckBox With {.Text = "앞으로 정보통신망법을 지켜 메시지를 보내겠습니다.", .Location = New Point(12, 184), .Size = New Size(396, 24)}
        Controls.Add(chkAgree)
        Dim btnOk As Button = CType(AcceptButton, Button)
        btnOk.Enabled = False
        AddHandler chkAgree.CheckedChanged, Sub() btnOk.Enabled = chkAgree.Checked
    End Sub
End Class
