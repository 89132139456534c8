' Designer-generated half of a user control derived from uc00UserControl, declaring its controls:
' a member list view with its column headers, a keyword search box and button, a chart, panels and
' splitters, status, group and chart-type combos, and two date-term search controls. Dispose
' releases the designer's component container before handing off to the base class.
Imports System.ComponentModel
Imports FluentFTP
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports System.Drawing.Text
Imports RiverControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ucBodyList
    Inherits uc00UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base Dispose still runs even if disposing the container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and is skipped when the designer created no components.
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
    ''' Declaring each control WithEvents lets Handles clauses in the class bind to that control's
    ''' events.
    ''' </summary>
    Friend WithEvents ColumnHeader69 As ColumnHeader
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents btnSearchKeyword As RiverControl.RiverButton
    Friend WithEvents txtSearchKeyword As RiverControl.RiverTextBox
    Friend WithEvents chartBody As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents cboMemberStatus3 As RiverControl.RiverCombo
    Friend WithEvents cboMemberGroup2 As RiverControl.RiverCombo
    Friend WithEvents cboMemberStatus As RiverControl.RiverCombo
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents cboChartType1 As RiverControl.RiverCombo
    Friend WithEvents cboChartType3 As RiverControl.RiverCombo
    Friend WithEvents cboChartType2 As RiverControl.RiverCombo
    Friend WithEvents dtpMemberBodyDate As RiverControl.rcDateTermSearch
    Friend WithEvents dtpBodyDate As RiverControl.rcDateTermSearch

End Class
