<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMemberAddByExcel
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(752, 440)
        Me.btnOk.Location = New System.Drawing.Point(568, 456)
        Me.btnCancel.Location = New System.Drawing.Point(664, 456)
        Me.btnOk.Text = "회원 등록"
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "엑셀 파일", Me.txtFileName, 520)
        Me.txtFileName.ReadOnly = True
        Me.btnFileSelect.Text = "파일 선택"
        Me.btnFileSelect.Location = New System.Drawing.Point(616, 12)
        Me.btnFileSelect.Size = New System.Drawing.Size(88, 23)
        Me.pnlMain.Controls.Add(Me.btnFileSelect)
        Me.lblHelp.Text = "첫 줄은 항목 이름입니다: 회원번호, 이름, 휴대폰, 별명, 성별, 전화, 이메일, 주소, 생일, 메모 (이름이 없는 줄은 건너뜁니다)"
        Me.lblHelp.Location = New System.Drawing.Point(8, 42)
        Me.lblHelp.Size = New System.Drawing.Size(736, 20)
        Me.pnlMain.Controls.Add(Me.lblHelp)
        Me.lvExcel.Location = New System.Drawing.Point(8, 66)
        Me.lvExcel.Size = New System.Drawing.Size(736, 366)
        Me.lvExcel.View = System.Windows.Forms.View.Details
        Me.lvExcel.FullRowSelect = True
        Me.pnlMain.Controls.Add(Me.lvExcel)
        Me.lblCount.Location = New System.Drawing.Point(8, 460)
        Me.lblCount.Size = New System.Drawing.Size(400, 20)
        Me.Controls.Add(Me.lblCount)
        Me.OpenFileDialog1.Filter = "엑셀 파일|*.xls;*.xlsx"
        Me.OpenFileDialog1.Title = "파일 선택"
        Me.ClientSize = New System.Drawing.Size(768, 488)
        Me.Name = "frmMemberAddByExcel"
        Me.Text = "엑셀 회원 등록"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtFileName As New RiverControl.RiverTextBox With {.Name = "txtFileName"}
    Friend WithEvents btnFileSelect As New RiverControl.RiverButton With {.Name = "btnFileSelect"}
    Friend WithEvents lblHelp As New System.Windows.Forms.Label With {.Name = "lblHelp"}
    Friend WithEvents lvExcel As New RiverControl.RiverLsitView With {.Name = "lvExcel"}
    Friend WithEvents lblCount As New System.Windows.Forms.Label With {.Name = "lblCount"}
    Friend WithEvents OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
End Class
