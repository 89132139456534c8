''' <summary>
''' 카드 단말기 연동 신청의 마지막 화면 (접수 안내).
''' </summary>
Public Class frmKsNetFinish
End Class
