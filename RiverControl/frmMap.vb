''' <summary>Map search of an address, in a web view.</summary>
Public Class frmMap
    Inherits frmWebView

    Private Const MAP_URL As String = "https://map.naver.com/p/search/"

    Public Sub New(strAddress As String, iconProgram As Icon)
        MyBase.New("지도 - " & strAddress, MAP_URL & RcUserLib.fnGetUrlEncodeUtf8(strAddress), 800, iconProgram, True, True)
    End Sub
End Class
