''' <summary>
''' The list printer of the older call shape: title, subtitle, the count text, orientation, the
''' company name and the list. RcPrintV2 does the printing (print setup dialog, preview, pages);
''' the count goes to the bottom-left corner and the company to the bottom-right, as the RcPrintV2
''' callers place them. Rows per page follow the row height chosen in the setup dialog, so
''' PagePerLine is only the caller's hint (20 across, 28 upright).
''' </summary>
Public Class RcPrint
    Inherits RcPrintV2

    Public Sub New(ByVal Title As String _
                   , ByVal SubTitle As String _
                   , ByVal TextCount As String _
                   , ByVal WayWidth As Boolean _
                   , ByVal CompanyTitle As String _
                   , ByVal List As ListView _
                   , ByVal PagePerLine As Integer)
        MyBase.New(List, Title, SubTitle, "", "", TextCount, CompanyTitle, WayWidth)
    End Sub
End Class
