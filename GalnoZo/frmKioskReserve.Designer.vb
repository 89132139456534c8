<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKioskReserve
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(784, 520)
        Me.lblTitle.Text = "오늘의 예약 현황"
        Me.lblTitle.Font = New System.Drawing.Font("맑은 고딕", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Size = New System.Drawing.Size(768, 48)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lvReserveToday.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.lvReserveToday.Location = New System.Drawing.Point(8, 64)
        Me.lvReserveToday.Size = New System.Drawing.Size(768, 376)
        Me.lvReserveToday.View = System.Windows.Forms.View.Details
        Me.lvReserveToday.FullRowSelect = True
        For Each ch In {"시간:200", "호실:150", "코치:150", "예약:120", "상태:120"}
            Me.lvReserveToday.Columns.Add(ch.Split(":"c)(0), CInt(ch.Split(":"c)(1)))
        Next
        Me.lblMobile.Text = "휴대폰 번호"
        Me.lblMobile.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.lblMobile.Location = New System.Drawing.Point(8, 462)
        Me.lblMobile.Size = New System.Drawing.Size(160, 40)
        Me.lblMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMobile.Font = New System.Drawing.Font("맑은 고딕", 20.0!)
        Me.txtMobile.Location = New System.Drawing.Point(176, 456)
        Me.txtMobile.Size = New System.Drawing.Size(320, 43)
        Me.txtMobile.MaxLength = 11
        Me.pnlMain.Controls.AddRange({Me.lblTitle, Me.lvReserveToday, Me.lblMobile, Me.txtMobile})
        Me.btnOk.Text = "예약하기"
        Me.btnCancel.Text = "닫기"
        Me.btnOk.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnCancel.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnOk.Size = New System.Drawing.Size(144, 48)
        Me.btnCancel.Size = New System.Drawing.Size(144, 48)
        Me.btnOk.Location = New System.Drawing.Point(496, 536)
        Me.btnCancel.Location = New System.Drawing.Point(648, 536)
        Me.TimerRefresh.Interval = 60000
        Me.TimerRefresh.Enabled = True
        Me.ClientSize = New System.Drawing.Size(800, 592)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmKioskReserve"
        Me.Text = "키오스크 예약"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblTitle As New System.Windows.Forms.Label With {.Name = "lblTitle"}
    Friend WithEvents lvReserveToday As New RiverControl.RiverLsitView With {.Name = "lvReserveToday"}
    Friend WithEvents lblMobile As New System.Windows.Forms.Label With {.Name = "lblMobile"}
    Friend WithEvents txtMobile As New RiverControl.RiverTextBox With {.Name = "txtMobile"}
    Friend WithEvents TimerRefresh As New System.Windows.Forms.Timer
End Class
