' Designer half of a settings dialog derived from frm00ShowDialog. It owns the components
' container, releases it on dispose, and declares the dialog's labels, RiverControl buttons, combo
' boxes and dotted-line separators WithEvents so Handles clauses can bind to their events.
Imports GalnoZo.clsConst
Imports System.Security.Cryptography
Imports FluentFTP
Imports RiverControl
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigSystem
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first; when disposing is False the managed
        ' container is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths and after the container, releasing the form and its
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Although named with a txt prefix, this is a Label, so its text is display-only.
    ''' </summary>
    Friend WithEvents txtKaCatModel As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnKsCatManual As RiverControl.RiverButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnKsCatDownload As RiverControl.RiverButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine3 As RiverControl.rcDottedLine
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine4 As RiverControl.rcDottedLine
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like cboExcelCodePage below, this is a RiverCombo rather than a standard ComboBox.
    ''' </summary>
    Friend WithEvents cboOneMonthCase As RiverControl.RiverCombo
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cboExcelCodePage As RiverControl.RiverCombo

End Class
