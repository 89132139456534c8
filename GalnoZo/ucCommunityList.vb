' Declares the designer part of a user control built on uc00UserControl: three integer keys, a
' load flag, the control fields declared WithEvents, a constructor that runs InitializeComponent,
' and a Dispose override that releases the designer component container before the base class
' cleans up.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Mail
Imports RiverControl
Imports RiverSB
Imports RiverScheduleControl
Imports TabOrder
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports System.Net.Security
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ucCommunityList
    Inherits uc00UserControl

    ''' <summary>
    ''' Each of the three keys starts at 0 for every new instance.
    ''' </summary>
    Dim intPlanKey As Integer = 0
    Dim intBizLogKey As Integer = 0
    Dim intMemoKey As Integer = 0
    ''' <summary>
    ''' Starts False for each new instance and stays False until code sets it.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    ''' <summary>
    ''' The WithEvents control fields hold Nothing until assigned, so InitializeComponent runs first
    ''' in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents RiverPanel4 As RiverControl.RiverPanel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents txtNoticeTitle As Label
    Friend WithEvents txtNoticeText As Label
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents cboMemoGroup As RiverControl.RiverCombo
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents chkCompleteTF As RiverControl.rcCheckBox
    Friend WithEvents rsPlanViewDiv As RiverControl.rcSwitch
    Friend WithEvents lvPlan As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents dtpPlanDate As RiverControl.rcDateTermSearch
    Friend WithEvents dtpBizLogDate As RiverControl.rcDateTermSearch
    Friend WithEvents UcCalendar1 As ucCalendar
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader

End Class
