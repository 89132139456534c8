' Declares the designer-managed members of a Windows Forms user control: a component container,
' the child controls and list-view column headers it lays out, and a public MemberPhoneCall event.
' The controls are Friend WithEvents fields, so code in the same assembly can reach them and
' Handles clauses can attach handlers to them. System.ComponentModel supplies the DefaultEvent
' attribute, which makes MemberPhoneCall the event that a designer double-click wires up.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<DefaultEvent("MemberPhoneCall")>
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays Nothing until something assigns it, because a Visual Basic field starts at its type's
    ''' default value.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets a method subscribe with a Handles clause, and assigning a new object to the
    ''' field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents ColumnHeader67 As ColumnHeader
    Friend WithEvents stMemberInfoCall As RiverControl.rcStatusLabel
    Friend WithEvents dtpMemberCallDate As RiverControl.rcDateTermSearch
    Friend WithEvents btnMemberCallPrint As RiverControl.RiverButton
    Friend WithEvents btnMemberCallExcel As RiverControl.RiverButton
    Friend WithEvents btnMemberCallModify As RiverControl.RiverButton
    Friend WithEvents btnFaxSend As RiverControl.RiverButton
    Friend WithEvents btnFaxSendCompany As RiverControl.RiverButton
    Friend WithEvents pnlMemberMemoModify As RiverControl.RiverPanel
    Friend WithEvents txtMemoStatus As Label
    Friend WithEvents btnMemoSave As RiverControl.RiverButton
    Friend WithEvents pnlMemberMemo As RiverControl.RiverPanel
    Friend WithEvents ColumnHeader68 As ColumnHeader
    Friend WithEvents tabMemberReserve As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel14 As RiverControl.RiverPanel
    Friend WithEvents lvMemberInfoReserve As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader69 As ColumnHeader
    Friend WithEvents ColumnHeader70 As ColumnHeader
    Friend WithEvents ColumnHeader71 As ColumnHeader
    Friend WithEvents ColumnHeader72 As ColumnHeader
    Friend WithEvents ColumnHeader73 As ColumnHeader
    Friend WithEvents ColumnHeader74 As ColumnHeader
    Friend WithEvents stMemberInfoReserve As RiverControl.rcStatusLabel
    Friend WithEvents dtpMemberReserveDate As RiverControl.rcDateTermSearch
    Friend WithEvents btnMemberReserveAdd As RiverControl.RiverButton
    Friend WithEvents btnMemberReservePrint As RiverControl.RiverButton
    Friend WithEvents btnMemberReserveExcel As RiverControl.RiverButton
    Friend WithEvents chkMemberReserveDate As RiverControl.rcCheckBox
    Friend WithEvents btnMemberReserveRemove As RiverControl.RiverButton
    Friend WithEvents btnMemberReserveModify As RiverControl.RiverButton
    Friend WithEvents ColumnHeader75 As ColumnHeader
    Friend WithEvents Label39 As Label
    Friend WithEvents txtSummaryUncollect As Label
    Friend WithEvents UcMemberPhoto1 As ucMemberPhoto
    Friend WithEvents btnMemberProgramTransfer As RiverControl.RiverButton
    Friend WithEvents ColumnHeader76 As ColumnHeader
    Friend WithEvents ColumnHeader77 As ColumnHeader
    Friend WithEvents ColumnHeader78 As ColumnHeader
    Friend WithEvents ColumnHeader79 As ColumnHeader
    Friend WithEvents ColumnHeader80 As ColumnHeader
    Friend WithEvents btnDetail As RiverControl.RiverButton
    Friend WithEvents ProgressBar1 As ProgressBar

    ''' <summary>
    ''' DefaultEvent names this event by a string, so renaming the event without updating that
    ''' string leaves the attribute pointing at nothing. Listeners attach with Handles or AddHandler
    ''' and receive the arguments that MemberPhoneCallEventHandler declares.
    ''' </summary>
    Public Event MemberPhoneCall As MemberPhoneCallEventHandler

End Class
