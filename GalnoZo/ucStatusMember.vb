' Declares the designer-managed fields of a user control built on uc00UserControl: two column
' headers, seven date-term search controls, two integer keys starting at zero and a flag starting
' False. The constructor runs InitializeComponent, and Dispose frees the components container
' before the base class.
Imports AxLGUBASEOPENAPILib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucStatusMember
    Inherits uc00UserControl

    'Component은(는) Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader57 As ColumnHeader
    Friend WithEvents ColumnHeader58 As ColumnHeader
    Friend WithEvents dtpMemberDate As RiverControl.rcDateTermSearch
    Friend WithEvents dtpSecedeDate As RiverControl.rcDateTermSearch
    Friend WithEvents dtpMemberReProgram As RiverControl.rcDateTermSearch
    Friend WithEvents dtpMemberReReg As RiverControl.rcDateTermSearch
    Friend WithEvents dtpRegReason As RiverControl.rcDateTermSearch
    Friend WithEvents dtpAdverChannel As RiverControl.rcDateTermSearch
    Friend WithEvents dtpMonthlyDate As RiverControl.rcDateTermSearch

    Dim intMemberKey As Integer = 0
    Dim intMemberDataKey As Integer = 0

    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips freeing the container when disposing is False or no container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base control is still disposed if freeing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
