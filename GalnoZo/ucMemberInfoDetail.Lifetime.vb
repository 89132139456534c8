' Constructs the member detail user control through InitializeComponent, keeps its member keys,
' tables and flags as private state, and releases the designer's components when disposed.
Imports System.ComponentModel
Imports RiverClass
Imports Newtonsoft.Json
Imports AxKTP.CCI.OCX
Imports CCI.Lib

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    'Windows Form 디자이너에 필요합니다.

    Private intMemberKey As Integer = 0
    Private intMemberDataKey As Integer = 0
    Private dt As New DataTable
    Dim dtMember As New DataTable   '회원정보
    Dim dtData As New DataTable     '데이터정보
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    Dim blnReloadAfterCancel As Boolean
    Dim blnMemberMemoModifyTF As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing True), and only if
            ' any were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base control still disposes if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
