''' <summary>
''' A random advertising banner for the project and user. No banner list is served to the
''' programme, so fnGetFormAd finds none (0) and the caller does not show the form.
''' </summary>
Public Class frmPopupBanner
    Inherits frmRcDialog

    Public Sub New(intProjectKey As Integer, intUserKey As Integer, iconProgram As Icon)
        sbSetForm("안내", iconProgram, 400, 300)
        CancelButton = fnAddButton("닫기", 302, 264, 90, DialogResult.Cancel)
    End Sub

    Public ReadOnly Property fnGetFormAd As Integer
        Get
            Return 0
        End Get
    End Property
End Class
