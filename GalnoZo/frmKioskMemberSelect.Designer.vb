<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKioskMemberSelect
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(624, 384)
        Me.lblTitle.Text = "본인의 이름을 선택하여 주세요."
        Me.lblTitle.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Size = New System.Drawing.Size(608, 40)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.lblTitle)
        Me.lvSelect.Font = New System.Drawing.Font("맑은 고딕", 16.0!)
        Me.lvSelect.Location = New System.Drawing.Point(8, 56)
        Me.lvSelect.Size = New System.Drawing.Size(608, 320)
        Me.lvSelect.View = System.Windows.Forms.View.Details
        Me.lvSelect.FullRowSelect = True
        Me.lvSelect.MultiSelect = False
        Me.lvSelect.HideSelection = False
        Me.lvSelect.Columns.Add("이름", 260)
        Me.lvSelect.Columns.Add("휴대폰", 340)
        Me.pnlMain.Controls.Add(Me.lvSelect)
        Me.btnOk.Text = "선택"
        Me.btnOk.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnCancel.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnOk.Size = New System.Drawing.Size(144, 48)
        Me.btnCancel.Size = New System.Drawing.Size(144, 48)
        Me.btnOk.Location = New System.Drawing.Point(336, 400)
        Me.btnCancel.Location = New System.Drawing.Point(488, 400)
        Me.ClientSize = New System.Drawing.Size(640, 456)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmKioskMemberSelect"
        Me.Text = "회원 선택"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblTitle As New System.Windows.Forms.Label With {.Name = "lblTitle"}
    Friend WithEvents lvSelect As New RiverControl.RiverLsitView With {.Name = "lvSelect"}
End Class
