<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMemberAlertSms
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' 600 x 380 toast: frmMainMdi.fnGetAlertWinPosition stacks owned alerts by this size and counts
    ''' them by Name, so Name stays "frmMemberAlertSms".
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(584, 316)
        Me.lblTitle.Font = New System.Drawing.Font("맑은 고딕", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Size = New System.Drawing.Size(568, 40)
        Me.lblInfo.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Location = New System.Drawing.Point(8, 56)
        Me.lblInfo.Size = New System.Drawing.Size(568, 120)
        Me.txtMessage.Multiline = True
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Location = New System.Drawing.Point(8, 184)
        Me.txtMessage.Size = New System.Drawing.Size(568, 124)
        Me.pnlMain.Controls.AddRange({Me.lblTitle, Me.lblInfo, Me.txtMessage})
        Me.btnMemberInfo.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberInfo.Location = New System.Drawing.Point(8, 332)
        Me.btnCallModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCallModify.Location = New System.Drawing.Point(104, 332)
        Me.btnCallModify.Text = "통화 메모"
        Me.Controls.AddRange({Me.btnMemberInfo, Me.btnCallModify})
        Me.btnOk.Visible = False
        Me.btnCancel.Location = New System.Drawing.Point(504, 332)
        Me.ClientSize = New System.Drawing.Size(600, 364)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.btnCallModify.Text = "문자 내역"
        Me.Name = "frmMemberAlertSms"
        Me.Text = "문자 수신 알림"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblTitle As New System.Windows.Forms.Label With {.Name = "lblTitle"}
    Friend WithEvents lblInfo As New System.Windows.Forms.Label With {.Name = "lblInfo"}
    Friend WithEvents txtMessage As New RiverControl.RiverTextBox With {.Name = "txtMessage"}
    Friend WithEvents btnMemberInfo As New RiverControl.RiverButton With {.Name = "btnMemberInfo", .Text = "회원 정보"}
    Friend WithEvents btnCallModify As New RiverControl.RiverButton With {.Name = "btnCallModify"}
End Class
