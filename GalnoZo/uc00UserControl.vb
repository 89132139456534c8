''' <summary>
''' 유저컨트롤 기본 Control
''' </summary>
Public Class uc00UserControl

    ''' <summary>
    ''' Each instance gets its own empty table.
    ''' </summary>
    Public dt As System.Data.DataTable = New Data.DataTable

    Public intWork As Integer = 0               '작업건수
    Public intWorkRate As Single = 0            '작업율
    Public intWorkMax As Integer = 0            '전체작업건수

    ''' <summary>
    ''' 초기로딩
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uc00UserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '더블버퍼링 사용
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        ' Applies the styles set above to the existing window.
        Me.UpdateStyles()

        '탭처리 폼을 열면 TabOrder 자동 설정
        If (Not Me.DesignMode) Then

            ' Unlike frm00ShowDialog there is no switch to skip this; every instance reorders at
            ' run time, once at Load.
            Dim tabmng As New SMcMaster.TabOrderManager(Me)
            tabmng.SetTabOrder(SMcMaster.TabOrderManager.TabScheme.AcrossFirst)

        End If

    End Sub

    ''' <summary>
    ''' 화면초기화 기본 Control에서는 처리 안함.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub fnCallRefresh()

    End Sub

    ''' <summary>
    ''' 부모화면에서 조회버튼클릭시 호출되는 기본 Control에서는 처리 안함.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub fnCallMemberInfoPopup()

    End Sub


End Class
