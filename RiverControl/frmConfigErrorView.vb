''' <summary>Start-up notice: the user.config was damaged and has been reset, so the programme stops.</summary>
Public Class frmConfigErrorView
    Inherits frmRcDialog

    Public Sub New(strProgramTitle As String, iconProgram As Icon)
        fnSetNotice(strProgramTitle & " 환경설정 오류", iconProgram,
                    "프로그램 환경설정 파일에 오류가 있어 설정을 초기화하였습니다." & vbCrLf & vbCrLf &
                    "프로그램을 다시 실행하여 주세요." & vbCrLf &
                    "이 오류가 반복될 경우 고객센터로 문의하여 주세요.")
    End Sub
End Class
