<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsDelaySet
    Inherits GalnoZo.frm00ShowDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboDelayCount = New RiverControl.RiverCombo()
        Me.cboDelayMinute = New RiverControl.RiverCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(352, 152)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(256, 152)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.cboDelayMinute)
        Me.pnlMain.Controls.Add(Me.cboDelayCount)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(432, 136)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(416, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "지연 시간"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDelayCount
        '
        Me.cboDelayCount.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboDelayCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelayCount.fnSetDefaultTextColor = True
        Me.cboDelayCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboDelayCount.ItemHeight = 17
        Me.cboDelayCount.Location = New System.Drawing.Point(112, 73)
        Me.cboDelayCount.Name = "cboDelayCount"
        Me.cboDelayCount.Size = New System.Drawing.Size(128, 23)
        Me.cboDelayCount.TabIndex = 2
        '
        'cboDelayMinute
        '
        Me.cboDelayMinute.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboDelayMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelayMinute.fnSetDefaultTextColor = True
        Me.cboDelayMinute.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboDelayMinute.ItemHeight = 17
        Me.cboDelayMinute.Location = New System.Drawing.Point(112, 105)
        Me.cboDelayMinute.Name = "cboDelayMinute"
        Me.cboDelayMinute.Size = New System.Drawing.Size(128, 23)
        Me.cboDelayMinute.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "건수"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "시간"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "SMS 전송간에 지연 시간을 두어 콜센터 부하를 줄일 수 있습니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 40)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(416, 24)
        Me.RcCommentLabel1.TabIndex = 55
        '
        'frmSmsDelaySet
        '
        Me.ClientSize = New System.Drawing.Size(448, 184)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsDelaySet"
        Me.Text = "지연 전송 설정"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label14 As Label
    Friend WithEvents cboDelayCount As RiverControl.RiverCombo
    Friend WithEvents cboDelayMinute As RiverControl.RiverCombo
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
