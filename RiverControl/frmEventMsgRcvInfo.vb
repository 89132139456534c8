''' <summary>Asks again for consent to advertising messages; OK means agreed, anything else refused.</summary>
Public Class frmEventMsgRcvInfo
    Inherits frmRcDialog

    Public Sub New(strProgramTitle As String, strKind As String, iconProgram As Icon)
        fnSetNotice(strProgramTitle & " 광고성 " & strKind & " 수신 동의", iconProgram,
                    strProgramTitle & "의 새 기능, 이벤트, 할인 혜택 등 광고성 " & strKind & " 수신에 동의하시겠습니까?" & vbCrLf & vbCrLf &
                    "동의하지 않으셔도 서비스 이용에는 제한이 없으며, 환경설정에서 언제든지 바꿀 수 있습니다.",
                    "동의", "동의 안 함")
    End Sub
End Class
