' Declares the designer half of a dialog form built on frm00ShowDialog, with buttons, list views,
' labels, an image list and a panel held as WithEvents fields so handlers can bind through Handles
' clauses. The constructor calls InitializeComponent, and Dispose releases the component container
' before the base form. Five private fields hold a menu index, a display index and three keys,
' each starting at a fixed default.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigBasic
    Inherits GalnoZo.frm00ShowDialog

    Private strCurrentMenuIndex As String = ""
    Private intDisplayIndex As Integer = 0

    Private intKey As Integer = 0
    ''' <summary>
    ''' Starts at -1, while intKey and intCoachDivKey start at 0, so code comparing keys against
    ''' their defaults must not assume 0 for this one.
    ''' </summary>
    Private intGroupKey As Integer = -1
    Private intCoachDivKey As Integer = 0

    ''' <summary>
    ''' Every WithEvents control field holds Nothing until InitializeComponent runs, so nothing may
    ''' touch the controls before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose runs only when disposing is True and the
        ' container exists; the finalizer path, where disposing is False, leaves managed
        ' components alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, after the container, so the base form is released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field moves every Handles-bound handler from the
    ''' old control to the new one.
    ''' </summary>
    Friend WithEvents btnCoachDivModify As RiverControl.RiverButton
    Friend WithEvents btnCoachDivAdd As RiverControl.RiverButton
    Friend WithEvents lvCoachDiv As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCoachTempRemove As RiverControl.RiverButton
    Friend WithEvents btnCoachTempModify As RiverControl.RiverButton
    Friend WithEvents btnCoachTempAdd As RiverControl.RiverButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lvCoachTemp As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnGroupDown As RiverControl.RiverButton
    Friend WithEvents btnGroupUp As RiverControl.RiverButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents pnlLoginUser As RiverControl.RiverPanel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents btnLoginUserRemove As RiverControl.RiverButton
    Friend WithEvents btnLoginUserModify As RiverControl.RiverButton
    Friend WithEvents lvLoginUser As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnLoginUserAdd As RiverControl.RiverButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
End Class
