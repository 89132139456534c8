''' <summary>
''' The "no results" overlay that RiverLsitView lays over itself when AutoNoResult is on and the
''' list is empty.
''' </summary>
Public Class ucNoResult
    Inherits UserControl

    Private lblMessage As New Label

    Public Sub New()
        lblMessage.Dock = DockStyle.Fill
        lblMessage.TextAlign = ContentAlignment.MiddleCenter
        lblMessage.ForeColor = Color.Gray
        lblMessage.Text = "검색 결과가 없습니다."
        Controls.Add(lblMessage)
    End Sub
End Class
