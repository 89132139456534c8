<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetFinish
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(456, 200)
        Me.lblNotice.Location = New System.Drawing.Point(16, 16)
        Me.lblNotice.Size = New System.Drawing.Size(424, 168)
        Me.lblNotice.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.lblNotice)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Text = "확인"
        Me.btnOk.Location = New System.Drawing.Point(376, 216)
        Me.btnCancel.Location = New System.Drawing.Point(376, 216)
        Me.btnCancel.Visible = False
        Me.ClientSize = New System.Drawing.Size(472, 248)
        Me.lblNotice.Text = "카드 단말기 연동 신청이 접수되었습니다." & vbCrLf & vbCrLf & "제출하신 서류를 확인한 후 가맹점 등록이 진행되며, 처리 결과는 등록된 휴대폰으로 알려드립니다." & vbCrLf & "등록이 끝나면 [환경 설정]에서 카드 단말기를 사용할 수 있습니다."
        Me.Name = "frmKsNetFinish"
        Me.Text = "카드 단말기 연동 신청 완료"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblNotice As New System.Windows.Forms.Label With {.Name = "lblNotice"}
End Class
