''' <summary>
''' Value filter for one column of a RiverLsitView, opened at the cursor by a header click. It
''' lists the column's rows of the list's value table (FiledText with its Count), ticked where
''' ViewTF is set; 적용 writes the ticks back to ViewTF and calls fnSetFilter for the column,
''' 해제 calls fnSetFilter(-1), which brings every hidden item back.
''' </summary>
Public Class frmRiverListFilter
    Inherits frmRcDialog

    Private lvList As RiverLsitView
    Private intColumnIndex As Integer
    Private arrRows As New List(Of DataRow)
    Friend clbValues As CheckedListBox

    Public Sub New(lvTarget As RiverLsitView, intColumn As Integer, dtColumnData As DataTable)
        lvList = lvTarget
        intColumnIndex = intColumn
        sbSetForm("필터", Nothing, 220, 290)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        TopMost = True

        clbValues = New CheckedListBox With {.Location = New Point(6, 6), .Size = New Size(208, 240), .CheckOnClick = True, .IntegralHeight = False}
        Controls.Add(clbValues)
        For Each dr As DataRow In dtColumnData.Select("ColumnIndex = " & intColumn, "FiledText")
            arrRows.Add(dr)
            clbValues.Items.Add(String.Format("{0} ({1})", dr("FiledText"), dr("Count")), CBool(dr("ViewTF")))
        Next

        AddHandler fnAddButton("전체", 6, 254, 64).Click, AddressOf btnAll_Click
        AddHandler fnAddButton("해제", 76, 254, 64).Click, AddressOf btnClear_Click
        Dim btnApply As RiverButton = fnAddButton("적용", 146, 254, 68)
        AddHandler btnApply.Click, AddressOf btnApply_Click
        AcceptButton = btnApply
    End Sub

    ''' <summary>All ticked becomes none ticked; anything else becomes all ticked.</summary>
    Private Sub btnAll_Click(sender As Object, e As EventArgs)
        Dim blnCheckTF As Boolean = clbValues.CheckedItems.Count < clbValues.Items.Count
        For i As Integer = 0 To clbValues.Items.Count - 1
            clbValues.SetItemChecked(i, blnCheckTF)
        Next
    End Sub

    Friend Sub btnApply_Click(sender As Object, e As EventArgs)
        For i As Integer = 0 To arrRows.Count - 1
            arrRows(i)("ViewTF") = clbValues.GetItemChecked(i)
        Next
        lvList.fnSetFilter(intColumnIndex)
        Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs)
        lvList.fnSetFilter(-1)
        Close()
    End Sub

    Private Sub frmRiverListFilter_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub frmRiverListFilter_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub
End Class
