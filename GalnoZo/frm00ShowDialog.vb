''' <summary>
''' 조회창 기본폼
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
Public Class frm00ShowDialog

    Public dt As System.Data.DataTable = New Data.DataTable
    ''' <summary>
    ''' Set False before showing to keep the designer tab order.
    ''' </summary>
    Public Property AutoTabReOrderTF() As Boolean = True

    ''' <summary>
    ''' 초기 로딩
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm00ShowDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '더블버퍼링 사용
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()

        '해상도가 1024 X 768 이상에서 실행
        If Me.Size.Height > 768 And My.Computer.Screen.WorkingArea.Height <= 768 Or
           Me.Size.Width > 1024 And My.Computer.Screen.WorkingArea.Width <= 1024 Then
            ' And binds before Or, so maximize when the form is taller than 768 on a work area at
            ' most 768 high, or wider than 1024 on one at most 1024 wide.
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If

        '탭처리 폼을 열면 TabOrder 자동 설정
        If (Not Me.DesignMode And AutoTabReOrderTF) Then
            Dim tabmng As New SMcMaster.TabOrderManager(Me)
            tabmng.SetTabOrder(SMcMaster.TabOrderManager.TabScheme.AcrossFirst)
        End If

        'Worklog등록
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_WINDOW, "[" & Me.Text & "] 실행", 0)

    End Sub


End Class
