''' <summary>Shown after an authentication number has been sent: what to check when it does not arrive.</summary>
Public Class frmSmsNoRcvErrorView
    Inherits frmRcDialog

    Public Sub New(strProgramTitle As String, iconProgram As Icon, strMobile As String)
        fnSetNotice(strProgramTitle & " 인증번호 전송", iconProgram,
                    strMobile & " 번호로 인증번호를 전송하였습니다." & vbCrLf & vbCrLf &
                    "인증번호가 오지 않는 경우" & vbCrLf &
                    "- 입력한 휴대폰 번호가 맞는지 확인하여 주세요." & vbCrLf &
                    "- 휴대폰의 스팸 메시지함을 확인하여 주세요." & vbCrLf &
                    "- 통신사 스팸 차단 부가서비스로 차단되었을 수 있습니다." & vbCrLf &
                    "- 잠시 후에도 오지 않으면 고객센터로 문의하여 주세요.")
    End Sub
End Class
