<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberItemRunTime
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnImage = New System.Windows.Forms.Label()
        Me.pnlMemberInfo = New System.Windows.Forms.Panel()
        Me.txtRunTime = New System.Windows.Forms.Label()
        Me.txtProgramTitle = New System.Windows.Forms.Label()
        Me.txtAttendTime = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.pnlAttachImage = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.pnlMemberInfo.SuspendLayout()
        Me.pnlAttachImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnImage
        '
        Me.btnImage.BackColor = System.Drawing.Color.Transparent
        Me.btnImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImage.Image = My.Resources.counsel_gallery_top
        Me.btnImage.Location = New System.Drawing.Point(0, 0)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Size = New System.Drawing.Size(320, 180)
        Me.btnImage.TabIndex = 0
        Me.btnImage.Text = " "
        Me.btnImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMemberInfo
        '
        Me.pnlMemberInfo.BackgroundImage = My.Resources.counsel_gallery_bottom
        Me.pnlMemberInfo.Controls.Add(Me.txtRunTime)
        Me.pnlMemberInfo.Controls.Add(Me.txtProgramTitle)
        Me.pnlMemberInfo.Controls.Add(Me.txtAttendTime)
        Me.pnlMemberInfo.Controls.Add(Me.txtMemberName)
        Me.pnlMemberInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemberInfo.Location = New System.Drawing.Point(0, 180)
        Me.pnlMemberInfo.Name = "pnlMemberInfo"
        Me.pnlMemberInfo.Size = New System.Drawing.Size(320, 60)
        Me.pnlMemberInfo.TabIndex = 3
        '
        'txtRunTime
        '
        Me.txtRunTime.BackColor = System.Drawing.Color.Transparent
        Me.txtRunTime.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.txtRunTime.Location = New System.Drawing.Point(200, 32)
        Me.txtRunTime.Name = "txtRunTime"
        Me.txtRunTime.Size = New System.Drawing.Size(112, 23)
        Me.txtRunTime.TabIndex = 3
        Me.txtRunTime.Text = "0분"
        Me.txtRunTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtProgramTitle
        '
        Me.txtProgramTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtProgramTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtProgramTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtProgramTitle.Location = New System.Drawing.Point(160, 8)
        Me.txtProgramTitle.Name = "txtProgramTitle"
        Me.txtProgramTitle.Size = New System.Drawing.Size(152, 23)
        Me.txtProgramTitle.TabIndex = 2
        Me.txtProgramTitle.Text = "[프로그램]"
        Me.txtProgramTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttendTime
        '
        Me.txtAttendTime.BackColor = System.Drawing.Color.Transparent
        Me.txtAttendTime.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAttendTime.Location = New System.Drawing.Point(8, 32)
        Me.txtAttendTime.Name = "txtAttendTime"
        Me.txtAttendTime.Size = New System.Drawing.Size(112, 23)
        Me.txtAttendTime.TabIndex = 1
        Me.txtAttendTime.Text = "[시작시간]"
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.Location = New System.Drawing.Point(8, 8)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(168, 23)
        Me.txtMemberName.TabIndex = 0
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAttachImage
        '
        Me.pnlAttachImage.BackColor = System.Drawing.Color.White
        Me.pnlAttachImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlAttachImage.Controls.Add(Me.btnImage)
        Me.pnlAttachImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAttachImage.Location = New System.Drawing.Point(0, 0)
        Me.pnlAttachImage.Name = "pnlAttachImage"
        Me.pnlAttachImage.Size = New System.Drawing.Size(320, 180)
        Me.pnlAttachImage.TabIndex = 2
        '
        'BackgroundWorker1
        '
        '
        'BackgroundWorker2
        '
        '
        'ucMemberItemRunTime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Controls.Add(Me.pnlMemberInfo)
        Me.Controls.Add(Me.pnlAttachImage)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucMemberItemRunTime"
        Me.Size = New System.Drawing.Size(320, 240)
        Me.pnlMemberInfo.ResumeLayout(False)
        Me.pnlAttachImage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnImage As Label
    Friend WithEvents pnlMemberInfo As System.Windows.Forms.Panel
    Friend WithEvents txtProgramTitle As System.Windows.Forms.Label
    Friend WithEvents txtAttendTime As System.Windows.Forms.Label
    Friend WithEvents txtMemberName As System.Windows.Forms.Label
    Friend WithEvents pnlAttachImage As System.Windows.Forms.Panel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtRunTime As System.Windows.Forms.Label
End Class
