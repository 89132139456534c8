<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUserRegisterStep1
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(264, 70)
        Me.btnOk.Location = New System.Drawing.Point(88, 86)
        Me.btnCancel.Location = New System.Drawing.Point(184, 86)
        Me.btnOk.Text = "다음"
        Me.btnOk.Enabled = False
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "대표자 이름", Me.txtUserName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 1, "휴대폰", Me.txtUserMobile, 88)
        Me.txtUserMobile.ReadOnly = True
        Me.btnMobileAuth.Text = "인증"
        Me.btnMobileAuth.Location = New System.Drawing.Point(184, 38)
        Me.btnMobileAuth.Size = New System.Drawing.Size(56, 23)
        Me.pnlMain.Controls.Add(Me.btnMobileAuth)
        Me.ClientSize = New System.Drawing.Size(280, 118)
        Me.Name = "frmUserRegisterStep1"
        Me.Text = "회원 가입 (1/3)"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtUserName As New RiverControl.RiverTextBox With {.Name = "txtUserName"}
    Friend WithEvents txtUserMobile As New RiverControl.RiverTextBox With {.Name = "txtUserMobile"}
    Friend WithEvents btnMobileAuth As New RiverControl.RiverButton With {.Name = "btnMobileAuth"}
End Class
