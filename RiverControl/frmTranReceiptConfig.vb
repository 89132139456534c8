Imports System.Drawing.Printing

''' <summary>
''' Printer choice shown before a statement or form goes to the print preview. OK hands back the
''' chosen printer through fnGetPrinter, "" meaning the system default; Cancel stops the print.
''' </summary>
Public Class frmTranReceiptConfig
    Inherits frmRcDialog

    Private cboPrinter As ComboBox

    Public Sub New()
        sbSetForm("인쇄 설정", Nothing, 320, 96)
        fnAddLabel("프린터", 12, 16, 60, 20)
        cboPrinter = New ComboBox With {.Location = New Point(76, 12), .Size = New Size(232, 23)}
        Controls.Add(cboPrinter)
        sbFillPrinters(cboPrinter)
        AcceptButton = fnAddButton("미리보기", 132, 56, 86, DialogResult.OK)
        CancelButton = fnAddButton("취소", 222, 56, 86, DialogResult.Cancel)
    End Sub

    Public Function fnGetPrinter() As String
        Return fnGetPrinterName(cboPrinter)
    End Function

    ''' <summary>The first entry stands for the default printer; the installed printers follow.</summary>
    Friend Shared Sub sbFillPrinters(cbo As ComboBox)
        cbo.DropDownStyle = ComboBoxStyle.DropDownList
        cbo.Items.Add("기본 프린터")
        Try
            For Each strName As String In PrinterSettings.InstalledPrinters
                cbo.Items.Add(strName)
            Next
        Catch ex As Exception
        End Try
        cbo.SelectedIndex = 0
    End Sub

    Friend Shared Function fnGetPrinterName(cbo As ComboBox) As String
        If cbo.SelectedIndex <= 0 Then Return ""
        Return cbo.SelectedItem.ToString
    End Function
End Class
