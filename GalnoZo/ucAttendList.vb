' Designer half of a partial user control class: it declares the child controls as WithEvents
' fields, so handlers elsewhere in the class can attach with Handles, plus two integer keys, a
' public event and two boolean flags.
Imports System.ComponentModel
Imports RiverControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucAttendList
    Inherits GalnoZo.uc00UserControl

    'Windows 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The search controls fall into groups by name suffix (Day, Board, none), each with its own
    ''' date range, text box, button and combo; dtpCouponDate stands alone.
    ''' </summary>
    Friend WithEvents dtpAttendDateDay As RiverControl.rcDateTermSearch
    Friend WithEvents chkAttendViewTF As RiverControl.rcCheckBox
    Friend WithEvents btnMemberSearchDay As RiverControl.RiverButton
    Friend WithEvents txtMemberSearchDay As RiverControl.RiverTextBox
    Friend WithEvents cboUserNameDay As RiverControl.RiverCombo
    Friend WithEvents btnMemberSearch As RiverControl.RiverButton
    Friend WithEvents txtMemberSearch As RiverControl.RiverTextBox
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents dtpAttendDate1 As RiverControl.rcDateTermSearch
    Friend WithEvents btnMemberSearchBoard As RiverControl.RiverButton
    Friend WithEvents txtMemberSearchBoard As RiverControl.RiverTextBox
    Friend WithEvents cboUserNameBoard As RiverControl.RiverCombo
    Friend WithEvents dtpAttendDateBoard As RiverControl.rcDateTermSearch
    Friend WithEvents dtpCouponDate As RiverControl.rcDateTermSearch
    ''' <summary>
    ''' Keeping these six column headers as fields lets code reach each column by name.
    ''' </summary>
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Each status label pairs with one search area by suffix.
    ''' </summary>
    Friend WithEvents stAttendList As RiverControl.rcStatusLabel
    Friend WithEvents stAttendDay As RiverControl.rcStatusLabel
    Friend WithEvents stAttendBoard As RiverControl.rcStatusLabel
    Friend WithEvents stCoupon As RiverControl.rcStatusLabel

    ''' <summary>
    ''' Both keys start at zero until assigned.
    ''' </summary>
    Private intMemberKey As Integer
    Private intMemberDataKey As Integer

    ''' <summary>
    ''' Handlers must match the MemberPhoneCallEventHandler delegate signature.
    ''' </summary>
    Public Event MemberPhoneCall As MemberPhoneCallEventHandler
    ''' <summary>
    ''' Both flags start False until code sets them.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean
    Private blnReloadAfterCancel As Boolean

End Class
