' Holds the designer-side half of a settings dialog that derives from GalnoZo.frm00ShowDialog: it
' declares the dialog's text boxes, buttons, panels, combo box, check box and list view as fields,
' and cleans up the designer's component container when the form is disposed. The other parts of
' this partial class share these fields and can attach handlers to them.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigMyPage
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container-owned components exist, so the check prevents
        ' a null call; when disposing is False, this block is skipped and only the base cleanup
        ' runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs on every path, so the inherited dialog releases its own resources
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, handlers in any part of this partial class can
    ''' attach with Handles clauses, and reassigning a field moves those handlers to the new
    ''' control; Friend makes the controls reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents txtOwnerName As RiverControl.RiverTextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents pnlUserPayment As RiverControl.RiverPanel
    Friend WithEvents btnReceipt As RiverControl.RiverButton
    Friend WithEvents btnPgReceipt As RiverControl.RiverButton
    Friend WithEvents lvPayment As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RcCommentLabel11 As RiverControl.rcCommentLabel
    Friend WithEvents cboPushAttendTF As RiverControl.RiverCombo
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents btnTranReceipt As RiverControl.RiverButton
    Friend WithEvents pnlSecurity As RiverControl.RiverPanel
    Friend WithEvents RcCommentLabel13 As RiverControl.rcCommentLabel
    Friend WithEvents chkUnknownIpMobileTF As RiverControl.rcCheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txteSeroEmail As RiverControl.RiverTextBox
    Friend WithEvents btnCompanyInfoModify As RiverControl.RiverButton
    Friend WithEvents btnUserNameAuth As RiverControl.RiverButton
    Friend WithEvents txtRealName As RiverControl.RiverTextBox
    Friend WithEvents btnShopMap As RiverControl.RiverButton
    Friend WithEvents btnShopImagePreview As RiverControl.RiverButton
    Friend WithEvents btnShopInfoModify As RiverControl.RiverButton
    Friend WithEvents txtBankAccount As RiverControl.RiverTextBox
    ''' <summary>
    ''' btnSmsEventDeny is typed as a plain Windows Forms Label, unlike its paired RiverButton
    ''' btnSmsEventAgree, so any handler for it works with Label events and properties.
    ''' </summary>
    Friend WithEvents btnSmsEventDeny As Label
    Friend WithEvents btnSmsEventAgree As RiverControl.RiverButton
    Friend WithEvents txtSmsEventTF As RiverControl.RiverTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents btnPay As RiverControl.RiverButton
    Friend WithEvents btnTranEstimate As RiverControl.RiverButton

End Class
