''' <summary>
''' Shown before a message goes to several members without the advertising mark: OK confirms it is
''' an informational message; anything else lets the caller offer the advertising form.
''' </summary>
Public Class frmSmsNotice
    Inherits frmRcDialog

    Public Sub New(iconProgram As Icon)
        fnSetNotice("메시지 전송 안내", iconProgram,
                    "광고성 정보를 여러 명에게 보낼 때에는 정보통신망법에 따라 메시지 앞에 (광고) 표시와 업체명을, " &
                    "끝에 무료 수신거부 방법을 넣어야 하며, 수신에 동의한 회원에게만 보낼 수 있습니다." & vbCrLf &
                    "지키지 않으면 과태료가 부과되고 스팸 신고로 발송이 제한될 수 있습니다." & vbCrLf & vbCrLf &
                    "광고가 아닌 정보성 메시지인 경우에만 [정보성 메시지 전송]을 눌러 주세요.",
                    "정보성 메시지 전송", "취소")
    End Sub
End Class
