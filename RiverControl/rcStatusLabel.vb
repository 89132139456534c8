''' <summary>
''' A status bar of five text slots, left to right ("검색 n건", "수신 n건", ...).
''' </summary>
Public Class rcStatusLabel
    Inherits FlowLayoutPanel

    ''' <summary>
    ''' Five labels, indexes 0 to 4. fnSetText1 through fnSetText5 write slots 0 through 4 in order,
    ''' and fnClear empties all of them.
    ''' </summary>
    Private lblSlot(4) As Label

    Public Sub New()
        ' Keeps the five slots on a single row. A long text pushes the later slots to the right
        ' instead of wrapping them onto a new line.
        WrapContents = False
        For i As Integer = 0 To 4
            ' AutoSize makes each slot as wide as its text. An empty slot still keeps its 18 px of
            ' side margins.
            lblSlot(i) = New Label With {.AutoSize = True, .Margin = New Padding(6, 5, 12, 0)}
            Controls.Add(lblSlot(i))
        Next
    End Sub

    Public Sub fnClear()
        For Each lbl As Label In lblSlot
            lbl.Text = ""
        Next
    End Sub

    Public Sub fnSetText1(ByVal strText As String)
        lblSlot(0).Text = strText
    End Sub

    Public Sub fnSetText2(ByVal strText As String)
        lblSlot(1).Text = strText
    End Sub

    Public Sub fnSetText3(ByVal strText As String)
        lblSlot(2).Text = strText
    End Sub

    Public Sub fnSetText4(ByVal strText As String)
        lblSlot(3).Text = strText
    End Sub

    Public Sub fnSetText5(ByVal strText As String)
        lblSlot(4).Text = strText
    End Sub
End Class
