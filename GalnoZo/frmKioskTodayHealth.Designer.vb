<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskTodayHealth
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
        Me.txtTodayHealth = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(712, 584)
        Me.btnCancel.Size = New System.Drawing.Size(224, 48)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "확인"
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnOk.Location = New System.Drawing.Point(480, 584)
        Me.btnOk.Size = New System.Drawing.Size(224, 48)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "문자로 받기"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtTodayHealth)
        Me.pnlMain.Size = New System.Drawing.Size(928, 568)
        Me.pnlMain.TabIndex = 2
        '
        'txtTodayHealth
        '
        Me.txtTodayHealth.AcceptsReturn = True
        Me.txtTodayHealth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTodayHealth.BackColor = System.Drawing.Color.White
        Me.txtTodayHealth.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTodayHealth.ForeColor = System.Drawing.Color.Black
        Me.txtTodayHealth.Location = New System.Drawing.Point(8, 64)
        Me.txtTodayHealth.MaxLength = 40
        Me.txtTodayHealth.Multiline = True
        Me.txtTodayHealth.Name = "txtTodayHealth"
        Me.txtTodayHealth.ReadOnly = True
        Me.txtTodayHealth.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTodayHealth.SetBackColor = System.Drawing.Color.White
        Me.txtTodayHealth.SetBackColorChange = False
        Me.txtTodayHealth.SetEnterToTabTF = False
        Me.txtTodayHealth.SetForeColor = System.Drawing.Color.Black
        Me.txtTodayHealth.SetInputAutoComma = False
        Me.txtTodayHealth.SetInputDecimalPoint = False
        Me.txtTodayHealth.SetInputMinus = False
        Me.txtTodayHealth.SetInputNumber = False
        Me.txtTodayHealth.SetInputPlus = False
        Me.txtTodayHealth.Size = New System.Drawing.Size(912, 496)
        Me.txtTodayHealth.TabIndex = 1
        Me.txtTodayHealth.TabStop = False
        Me.txtTodayHealth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTodayHealth.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(624, 48)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "오늘 해야 할 운동입니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKioskTodayHealth
        '
        Me.ClientSize = New System.Drawing.Size(944, 640)
        Me.DoubleBuffered = True
        Me.Name = "frmKioskTodayHealth"
        Me.Text = "오늘의 운동"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtTodayHealth As RiverControl.RiverTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
