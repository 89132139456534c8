<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTutorialMessage
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMessage = New System.Windows.Forms.Label()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(286, 132)
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.LightYellow
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(287, 133)
        Me.btnOk.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NONE
        Me.btnOk.Size = New System.Drawing.Size(104, 32)
        Me.btnOk.TabStop = False
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.Location = New System.Drawing.Point(304, 408)
        Me.pnlMain.Size = New System.Drawing.Size(56, 24)
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.LightYellow
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMessage.Location = New System.Drawing.Point(2, 2)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Padding = New System.Windows.Forms.Padding(12)
        Me.txtMessage.Size = New System.Drawing.Size(396, 170)
        Me.txtMessage.TabIndex = 3
        Me.txtMessage.Text = "출력할 폼 양식을 선택하여 주세요."
        '
        'frmTutorialMessage
        '
        Me.BackColor = System.Drawing.Color.Olive
        Me.ClientSize = New System.Drawing.Size(400, 174)
        Me.Controls.Add(Me.txtMessage)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTutorialMessage"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "튜토리얼"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.txtMessage, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtMessage As Label
End Class
