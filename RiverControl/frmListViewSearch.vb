''' <summary>
''' Find-in-list box that RiverLsitView opens with Ctrl+F or F3. Each search raises NextSearch
''' with blnRestartTF False, so the list searches on from its selected row and wraps to the top
''' once.
''' </summary>
Public Class frmListViewSearch
    Inherits frmRcDialog

    Public Event NextSearch(strKeyword As String, blnRestartTF As Boolean)

    Friend txtKeyword As TextBox

    Public Sub New()
        ' frmMainMdi closes the open search boxes by this name.
        Name = "frmListViewSearch"
        sbSetForm("목록 검색", Nothing, 300, 44)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        TopMost = True
        txtKeyword = fnAddTextBox(8, 10, 190)
        AcceptButton = fnAddButton("다음 찾기", 204, 8, 88)
        AddHandler CType(AcceptButton, Button).Click, AddressOf btnNext_Click
    End Sub

    Friend Sub btnNext_Click(sender As Object, e As EventArgs)
        If txtKeyword.Text.Length = 0 Then Exit Sub
        RaiseEvent NextSearch(txtKeyword.Text, False)
    End Sub

    Private Sub frmListViewSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode = Keys.F3 Then btnNext_Click(sender, e)
    End Sub
End Class
