''' <summary>
''' 제출 서류 파일을 고르기 전에 한 번 보여주는 안내.
''' </summary>
Public Class frmKsNetDocumentNotice
End Class
