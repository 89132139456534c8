<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetPreview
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
        Me.btnOk.Text = "다음"
        Me.btnOk.Location = New System.Drawing.Point(280, 216)
        Me.btnCancel.Location = New System.Drawing.Point(376, 216)
        Me.btnCancel.Visible = True
        Me.ClientSize = New System.Drawing.Size(472, 248)
        Me.lblNotice.Text = "카드 단말기를 엔트로FIT과 연동하려면 KSNET 가맹점 등록 신청이 필요합니다." & vbCrLf & vbCrLf & "신청은 다음 순서로 진행됩니다." & vbCrLf & "1. 기존 KSNET 가맹 여부 확인" & vbCrLf & "2. 신청 구분 선택 (개인 / 법인)" & vbCrLf & "3. 사업자 정보와 제출 서류 입력" & vbCrLf & vbCrLf & "[다음]을 누르면 신청을 시작합니다."
        Me.Name = "frmKsNetPreview"
        Me.Text = "카드 단말기 연동 신청"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblNotice As New System.Windows.Forms.Label With {.Name = "lblNotice"}
End Class
