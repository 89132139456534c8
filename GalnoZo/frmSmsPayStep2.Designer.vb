<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSmsPayStep2
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(264, 96)
        Me.btnOk.Location = New System.Drawing.Point(88, 112)
        Me.btnCancel.Location = New System.Drawing.Point(184, 112)
        Me.btnOk.Text = "다음"
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "결제자 이름", Me.txtUserName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 1, "휴대폰", Me.txtUserMobile)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 2, "이메일", Me.txtUserEmail)
        Me.ClientSize = New System.Drawing.Size(280, 144)
        Me.Name = "frmSmsPayStep2"
        Me.Text = "결제 정보 입력"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtUserName As New RiverControl.RiverTextBox With {.Name = "txtUserName"}
    Friend WithEvents txtUserMobile As New RiverControl.RiverTextBox With {.Name = "txtUserMobile"}
    Friend WithEvents txtUserEmail As New RiverControl.RiverTextBox With {.Name = "txtUserEmail"}
End Class
