<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSmsSend
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(264, 344)
        Me.btnOk.Location = New System.Drawing.Point(88, 360)
        Me.btnCancel.Location = New System.Drawing.Point(184, 360)
        Me.btnOk.Text = "전송"
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "받는 사람", Me.txtReceiver)
        Me.txtReceiver.ReadOnly = True
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 1, "발신 번호", Me.cboSender)
        Me.txtContents.Multiline = True
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContents.Location = New System.Drawing.Point(8, 68)
        Me.txtContents.Size = New System.Drawing.Size(248, 244)
        Me.pnlMain.Controls.Add(Me.txtContents)
        Me.lblByte.Location = New System.Drawing.Point(8, 318)
        Me.lblByte.Size = New System.Drawing.Size(248, 20)
        Me.lblByte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.pnlMain.Controls.Add(Me.lblByte)
        Me.ClientSize = New System.Drawing.Size(280, 392)
        Me.Name = "frmSmsSend"
        Me.Text = "문자 메시지 전송"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtReceiver As New RiverControl.RiverTextBox With {.Name = "txtReceiver"}
    Friend WithEvents cboSender As New RiverControl.RiverCombo With {.Name = "cboSender"}
    Friend WithEvents txtContents As New RiverControl.RiverTextBox With {.Name = "txtContents"}
    Friend WithEvents lblByte As New System.Windows.Forms.Label With {.Name = "lblByte"}
End Class
