<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTalkDetail
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(264, 400)
        Me.btnOk.Visible = False
        Me.btnCancel.Location = New System.Drawing.Point(184, 416)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "구분", Me.txtMsgType)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 1, "받는 번호", Me.txtPhone)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 2, "발신 번호", Me.txtSender)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 3, "전송 결과", Me.txtResult)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 4, "전송 일시", Me.txtSendDate)
        For Each t As RiverControl.RiverTextBox In {Me.txtMsgType, Me.txtPhone, Me.txtSender, Me.txtResult, Me.txtSendDate, Me.txtMessage}
            t.ReadOnly = True
        Next
        Me.txtMessage.Multiline = True
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Location = New System.Drawing.Point(8, 146)
        Me.txtMessage.Size = New System.Drawing.Size(248, 246)
        Me.pnlMain.Controls.Add(Me.txtMessage)
        Me.ClientSize = New System.Drawing.Size(280, 448)
        Me.Name = "frmTalkDetail"
        Me.Text = "알림톡 전송 내역"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtMsgType As New RiverControl.RiverTextBox With {.Name = "txtMsgType"}
    Friend WithEvents txtPhone As New RiverControl.RiverTextBox With {.Name = "txtPhone"}
    Friend WithEvents txtSender As New RiverControl.RiverTextBox With {.Name = "txtSender"}
    Friend WithEvents txtResult As New RiverControl.RiverTextBox With {.Name = "txtResult"}
    Friend WithEvents txtSendDate As New RiverControl.RiverTextBox With {.Name = "txtSendDate"}
    Friend WithEvents txtMessage As New RiverControl.RiverTextBox With {.Name = "txtMessage"}
End Class
