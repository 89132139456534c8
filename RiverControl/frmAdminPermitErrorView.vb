''' <summary>Tells the user that the caller-ID device needs the programme run with administrator rights.</summary>
Public Class frmAdminPermitErrorView
    Inherits frmRcDialog

    Public Sub New(strProgramTitle As String, iconProgram As Icon)
        fnSetNotice(strProgramTitle & " 관리자 권한 필요", iconProgram,
                    "발신번호 표시(CID) 장치를 연결하려면 관리자 권한이 필요합니다." & vbCrLf & vbCrLf &
                    "프로그램을 종료한 뒤, 바탕화면의 " & strProgramTitle & " 아이콘을 마우스 오른쪽 버튼으로 눌러 " &
                    "[관리자 권한으로 실행]을 선택하여 다시 실행하여 주세요.")
    End Sub
End Class
