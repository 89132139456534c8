''' <summary>
''' The print preview that RcPrintV2, TranPrint, EmploymentPrint and PrivacyAgreementPrint open.
''' Mono's PrintPreviewDialog draws the pages, but its print button does nothing, and the preview
''' leaves its own controller on the document, so a later Print() only redraws the preview. Here the
''' print button prints the document to the printer its settings name, through the standard
''' controller, and then gives the preview its controller back. The .NET dialog has no ToolBar: there
''' nothing is joined and its own print button prints.
''' </summary>
Public Class RcPrintPreviewDialog
    Inherits PrintPreviewDialog

    Public Sub New()
        For Each ctl As Control In Controls
            If TypeOf ctl Is ToolBar Then AddHandler CType(ctl, ToolBar).ButtonClick, AddressOf tbrPreview_ButtonClick
        Next
    End Sub

    ''' <summary>Mono tags the print button 0.</summary>
    Private Sub tbrPreview_ButtonClick(sender As Object, e As ToolBarButtonClickEventArgs)
        If Not (TypeOf e.Button.Tag Is Integer AndAlso CInt(e.Button.Tag) = 0) OrElse Document Is Nothing Then Exit Sub
        Dim ctlPreview As Drawing.Printing.PrintController = Document.PrintController
        Try
            Document.PrintController = New Drawing.Printing.StandardPrintController
            Document.Print()
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcPrintPreviewDialog:Print", ex, "")
        Finally
            Document.PrintController = ctlPreview
        End Try
    End Sub
End Class
