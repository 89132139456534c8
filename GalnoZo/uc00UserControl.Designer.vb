<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc00UserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl 재정의는 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlProgress = New RiverControl.RiverPanel()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtProgressMessage = New System.Windows.Forms.Label()
        Me.pnlProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlProgress
        '
        Me.pnlProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlProgress.Controls.Add(Me.lblPercent)
        Me.pnlProgress.Controls.Add(Me.txtRate)
        Me.pnlProgress.Controls.Add(Me.ProgressBar1)
        Me.pnlProgress.Controls.Add(Me.txtProgressMessage)
        Me.pnlProgress.fnSetDiameter = 0
        Me.pnlProgress.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlProgress.fnSetGradientColorEnd = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlProgress.fnSetOutLineColor = System.Drawing.Color.Black
        Me.pnlProgress.Location = New System.Drawing.Point(436, 221)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgress.Size = New System.Drawing.Size(328, 159)
        Me.pnlProgress.TabIndex = 1
        Me.pnlProgress.Visible = False
        '
        'lblPercent
        '
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.DarkGray
        Me.lblPercent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPercent.Location = New System.Drawing.Point(208, 56)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(56, 72)
        Me.lblPercent.TabIndex = 7
        Me.lblPercent.Text = "%"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.Transparent
        Me.txtRate.Font = New System.Drawing.Font("맑은 고딕", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRate.ForeColor = System.Drawing.Color.Aquamarine
        Me.txtRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRate.Location = New System.Drawing.Point(50, 56)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(164, 64)
        Me.txtRate.TabIndex = 6
        Me.txtRate.Text = "0"
        Me.txtRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(1, 154)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(326, 4)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 5
        '
        'txtProgressMessage
        '
        Me.txtProgressMessage.BackColor = System.Drawing.Color.Transparent
        Me.txtProgressMessage.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtProgressMessage.ForeColor = System.Drawing.Color.White
        Me.txtProgressMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProgressMessage.Location = New System.Drawing.Point(40, 25)
        Me.txtProgressMessage.Name = "txtProgressMessage"
        Me.txtProgressMessage.Size = New System.Drawing.Size(248, 23)
        Me.txtProgressMessage.TabIndex = 4
        Me.txtProgressMessage.Text = "잠시만 기다려 주세요."
        Me.txtProgressMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uc00UserControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlProgress)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "uc00UserControl"
        Me.Size = New System.Drawing.Size(1200, 600)
        Me.pnlProgress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnlProgress As RiverControl.RiverPanel
    Friend WithEvents lblPercent As Windows.Forms.Label
    Friend WithEvents txtRate As Windows.Forms.Label
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
    Friend WithEvents txtProgressMessage As Windows.Forms.Label
End Class
