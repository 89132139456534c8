<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLockerItem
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

    '참고: 다음 절차는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtLockerName = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.txtEtcInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtLockerName
        '
        Me.txtLockerName.BackColor = System.Drawing.Color.Transparent
        Me.txtLockerName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtLockerName.ForeColor = System.Drawing.Color.White
        Me.txtLockerName.Location = New System.Drawing.Point(40, 4)
        Me.txtLockerName.Name = "txtLockerName"
        Me.txtLockerName.Size = New System.Drawing.Size(120, 23)
        Me.txtLockerName.TabIndex = 0
        Me.txtLockerName.Text = "[사물함이름]"
        Me.txtLockerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.Location = New System.Drawing.Point(8, 33)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(144, 23)
        Me.txtMemberName.TabIndex = 1
        Me.txtMemberName.Text = "[사용자]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Visible = False
        '
        'txtEtcInfo
        '
        Me.txtEtcInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtEtcInfo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEtcInfo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo.Location = New System.Drawing.Point(8, 54)
        Me.txtEtcInfo.Name = "txtEtcInfo"
        Me.txtEtcInfo.Size = New System.Drawing.Size(144, 23)
        Me.txtEtcInfo.TabIndex = 2
        Me.txtEtcInfo.Text = "[이용기간]"
        Me.txtEtcInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEtcInfo.Visible = False
        '
        'ucLockerItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = Global.GalnoZo.My.Resources.Resources.locker_off
        Me.Controls.Add(Me.txtLockerName)
        Me.Controls.Add(Me.txtEtcInfo)
        Me.Controls.Add(Me.txtMemberName)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucLockerItem"
        Me.Size = New System.Drawing.Size(160, 80)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtLockerName As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents txtEtcInfo As Label
End Class
