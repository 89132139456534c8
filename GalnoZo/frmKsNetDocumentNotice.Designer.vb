<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetDocumentNotice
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
        Me.lblNotice.Text = "제출 서류는 스캔하거나 촬영한 이미지(jpg, png) 또는 PDF 파일로 첨부하여 주세요." & vbCrLf & vbCrLf & "- 글자가 또렷하게 보이도록 전체가 나온 파일을 선택하여 주세요." & vbCrLf & "- 주민등록번호 뒷자리는 가린 후 첨부하여 주세요." & vbCrLf & "- 서류가 확인되지 않으면 등록이 늦어질 수 있습니다."
        Me.Name = "frmKsNetDocumentNotice"
        Me.Text = "제출 서류 안내"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblNotice As New System.Windows.Forms.Label With {.Name = "lblNotice"}
End Class
