''' <summary>
''' 카드 단말기 연동 신청의 첫 화면 (안내). OK면 frmKsNetVanCheck로 이어집니다.
''' </summary>
Public Class frmKsNetPreview
End Class
