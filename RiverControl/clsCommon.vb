''' <summary>
''' Sorts a ListView by a clicked column through one ListViewColumnSorter that every list view
''' shares, then detaches it. ListViewAutoSort picks the column and direction and stores them in the
''' sorter, and Sort then calls Compare for each pair of items. Compare orders by numeric value,
''' then date, then case-insensitive text, and reverses the result for descending order. Because the
''' sorter is shared, its column and order carry over between calls and between different list
''' views.
''' </summary>
Module ListViewSort
    ''' <summary>
    ''' Clicking column 2 in one list view and then column 2 in another counts as the same column
    ''' and toggles the order.
    ''' </summary>
    Dim lvwColumnSorter As New ListViewColumnSorter()


    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As ColumnClickEventArgs, ByVal SortTF As Boolean)
        Call ListViewAutoSort(lvSorter, e, SortTF, True)
    End Sub
    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As ColumnClickEventArgs, ByVal SortTF As Boolean, ByVal OrderConvertTF As Boolean)
        Call ListViewAutoSort(lvSorter, e, SortTF, OrderConvertTF, True)
    End Sub
    ''' <summary>
    ''' SortTF False only moves to the clicked column and keeps the previous order; on the same
    ''' column with OrderConvertTF set, Ascending flips to Descending and anything else, the first
    ''' None included, becomes Ascending; otherwise blnAscendingTF sets the order.
    ''' </summary>
    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As ColumnClickEventArgs, ByVal SortTF As Boolean, ByVal OrderConvertTF As Boolean, ByVal blnAscendingTF As Boolean)
        Try
            lvSorter.ListViewItemSorter = lvwColumnSorter
            If SortTF Then
                If e.Column = lvwColumnSorter.SortColumn Then
                    If OrderConvertTF Then
                        If lvwColumnSorter.Order = SortOrder.Ascending And OrderConvertTF Then
                            lvwColumnSorter.Order = SortOrder.Descending
                        Else
                            lvwColumnSorter.Order = SortOrder.Ascending
                        End If
                    Else
                        If blnAscendingTF Then
                            lvwColumnSorter.Order = SortOrder.Ascending
                        Else
                            lvwColumnSorter.Order = SortOrder.Descending
                        End If
                    End If
                Else
                    lvwColumnSorter.SortColumn = e.Column
                    If blnAscendingTF Then
                        lvwColumnSorter.Order = SortOrder.Ascending
                    Else
                        lvwColumnSorter.Order = SortOrder.Descending
                    End If
                End If
            Else
                lvwColumnSorter.SortColumn = e.Column
            End If

            lvSorter.Sort()
            ' Detaching after the sort keeps items added later from being re-sorted by this
            ' comparer.
            lvSorter.ListViewItemSorter = Nothing
        Catch ex As Exception

        End Try
    End Sub

End Module
''' <summary>
''' Compares two ListViewItems on the text of the SortColumn subitem according to Order; Order None
''' makes every pair equal.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer
    Private ColumnToSort As Integer
    Private OrderOfSort As SortOrder
    Private ObjectCompare As CaseInsensitiveComparer

    Public Sub New()
        ColumnToSort = 0
        OrderOfSort = SortOrder.None
        ObjectCompare = New CaseInsensitiveComparer
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim compareResult As Integer = 0
        Dim firstListItemCount As Integer = 0
        Dim secondListItemCount As Integer = 0

        Try
            Dim listviewX As ListViewItem
            Dim listviewY As ListViewItem

            listviewX = CType(x, ListViewItem)
            listviewY = CType(y, ListViewItem)
            ' When both tags are set and only one is a String, that item sorts after the other in
            ' either direction, so such rows stay at the bottom.
            If Not (listviewX.Tag Is Nothing Or listviewY.Tag Is Nothing) Then
                If listviewX.Tag.GetType().ToString() = "System.String" And listviewY.Tag.GetType().ToString() <> "System.String" Then
                    Return 1
                ElseIf listviewY.Tag.GetType().ToString() = "System.String" And listviewX.Tag.GetType().ToString() <> "System.String" Then
                    Return -1
                End If
            End If


            firstListItemCount = listviewX.SubItems.Count
            secondListItemCount = listviewY.SubItems.Count

            ' Resets the stored column to 0 when neither item has it; if only one lacks it, the
            ' subitem lookup throws and the catch treats the pair as equal.
            If Me.ColumnToSort > firstListItemCount - 1 And Me.ColumnToSort > secondListItemCount - 1 Then Me.ColumnToSort = 0

            ' Commas and the two listed symbols are stripped first, so "1,200" and "300" compare
            ' as 1200 and 300. Numbers take priority over dates, and dates over case-insensitive
            ' text. Equal numbers or dates give 0.
            If IsNumeric(CType(listviewX.SubItems(ColumnToSort).Text, String).Replace(",", "").Replace("\", "").Replace("원", "")) And IsNumeric(CType(listviewY.SubItems(ColumnToSort).Text, String).Replace(",", "").Replace("\", "").Replace("원", "")) Then
                compareResult = CDbl(CType(listviewX.SubItems(ColumnToSort).Text, String).Replace(",", "").Replace("\", "").Replace("원", "")).CompareTo(CDbl(CType(listviewY.SubItems(ColumnToSort).Text, String).Replace(",", "").Replace("\", "").Replace("원", "")))
            ElseIf IsDate(CType(listviewX.SubItems(ColumnToSort).Text, String)) And IsDate(CType(listviewY.SubItems(ColumnToSort).Text, String)) Then
                compareResult = CDate(CType(listviewX.SubItems(ColumnToSort).Text, String)).CompareTo(CDate(CType(listviewY.SubItems(ColumnToSort).Text, String)))
            Else
                compareResult = ObjectCompare.Compare(CType(listviewX.SubItems(ColumnToSort).Text, String), CType(listviewY.SubItems(ColumnToSort).Text, String))
            End If

            If OrderOfSort = SortOrder.Ascending Then
                ' Ascending sort is selected, return normal result of compare operation
                Return compareResult
            ElseIf OrderOfSort = SortOrder.Descending Then
                ' Descending sort is selected, return negative result of compare operation
                Return (-compareResult)
            Else
                ' Return '0' to indicate they are equal
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property

    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
        Get
            Return OrderOfSort
        End Get
    End Property

End Class
