''' <summary>Server maintenance notice: the status message, the work period and a link to the notice page.</summary>
Public Class frmServerStatusPopup
    Inherits frmRcDialog

    Public Sub New(iconProgram As Icon, status As RcServerStatus.ServerStatus)
        Dim strText As String = status.StatusMsg.ToString
        If status.StartWorkDate.ToString.Length > 0 Then
            strText &= vbCrLf & vbCrLf & "점검 시간: " & status.StartWorkDate.ToString & " ~ " & status.EndWorkDate.ToString
        End If
        fnSetNotice("서버 점검 안내", iconProgram, strText)
        Dim strUrl As String = status.StatusUrl.ToString
        If strUrl.Length > 0 Then
            AddHandler fnAddButton("자세히 보기", 12, 220, 110).Click, Sub() RcUserLib.fnShowWebPage(strUrl)
        End If
    End Sub
End Class
