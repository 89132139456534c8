' Declares the attendance settings dialog's controls, which are voice-selection checkboxes,
' attendance notification options and switches for showing attendance and reservations, along with
' a few private form fields, and releases the form's component container when the dialog is
' disposed.
Imports System.ComponentModel
Imports RiverControl
Imports RiverControl.Common
Imports RiverSchedule
Imports TabOrder

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigAttend
    Inherits frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers declared with Handles clauses attach to these controls when
    ''' they are assigned.
    ''' </summary>
    Friend WithEvents chkVoiceSelectProgramTF As rcCheckBox
    Friend WithEvents chkVoiceSelectMemberTF As rcCheckBox
    Friend WithEvents Label33 As Label
    Friend WithEvents RcDottedLine2 As rcDottedLine
    Friend WithEvents RcDottedLine1 As rcDottedLine
    Friend WithEvents chkAttendNotifyAlarmTF As rcCheckBox
    Friend WithEvents RcCommentLabel5 As rcCommentLabel
    Friend WithEvents chkAttendNotifyTF As rcCheckBox
    Friend WithEvents Label34 As Label
    Friend WithEvents chkShowAttendTF As rcSwitch
    Friend WithEvents Label35 As Label
    Friend WithEvents chkShowReserveTF As rcSwitch

    Private strCurrentMenuIndex As String
    Private intDisplayIndex As Integer
    Private strSeedMenu As String
    Private intKey As Integer
    Private blnNewAttachTF As Boolean

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Containers are disposed only on an explicit Dispose call, and components may still be
        ' Nothing if no component was ever added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class cleanup runs on every path, including finalization.
        MyBase.Dispose(disposing)
    End Sub

End Class
