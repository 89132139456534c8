<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberDelayAddAll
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
        Me.txtDelayName = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.nudDelayDays = New System.Windows.Forms.NumericUpDown()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDelayDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 152)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(248, 152)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.lblCount)
        Me.pnlMain.Controls.Add(Me.nudDelayDays)
        Me.pnlMain.Controls.Add(Me.txtDelayName)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(424, 136)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회원 일괄 연장"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDelayName
        '
        Me.txtDelayName.BackColor = System.Drawing.Color.White
        Me.txtDelayName.ForeColor = System.Drawing.Color.Black
        Me.txtDelayName.Location = New System.Drawing.Point(120, 41)
        Me.txtDelayName.MaxLength = 200
        Me.txtDelayName.Name = "txtDelayName"
        Me.txtDelayName.SetBackColor = System.Drawing.Color.White
        Me.txtDelayName.SetBackColorChange = True
        Me.txtDelayName.SetEnterToTabTF = False
        Me.txtDelayName.SetForeColor = System.Drawing.Color.Black
        Me.txtDelayName.SetInputAutoComma = False
        Me.txtDelayName.SetInputDecimalPoint = False
        Me.txtDelayName.SetInputMinus = False
        Me.txtDelayName.SetInputNumber = False
        Me.txtDelayName.SetInputPlus = False
        Me.txtDelayName.Size = New System.Drawing.Size(296, 23)
        Me.txtDelayName.TabIndex = 11
        Me.txtDelayName.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "연장 사유"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 24)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "연장 기간"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.ForeColor = System.Drawing.Color.DimGray
        Me.lblCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCount.Location = New System.Drawing.Point(248, 72)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(32, 24)
        Me.lblCount.TabIndex = 18
        Me.lblCount.Text = "일"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudDelayDays
        '
        Me.nudDelayDays.Location = New System.Drawing.Point(120, 73)
        Me.nudDelayDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDelayDays.Name = "nudDelayDays"
        Me.nudDelayDays.Size = New System.Drawing.Size(128, 23)
        Me.nudDelayDays.TabIndex = 17
        Me.nudDelayDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDelayDays.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 105)
        Me.txtEtcMemo.MaxLength = 200
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.SetEnterToTabTF = False
        Me.txtEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.SetInputAutoComma = False
        Me.txtEtcMemo.SetInputDecimalPoint = False
        Me.txtEtcMemo.SetInputMinus = False
        Me.txtEtcMemo.SetInputNumber = False
        Me.txtEtcMemo.SetInputPlus = False
        Me.txtEtcMemo.Size = New System.Drawing.Size(296, 23)
        Me.txtEtcMemo.TabIndex = 20
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberDelayAddAll
        '
        Me.ClientSize = New System.Drawing.Size(440, 184)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberDelayAddAll"
        Me.Text = "회원 일괄 연장"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDelayDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label14 As Label
    Friend WithEvents txtDelayName As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblCount As Label
    Friend WithEvents nudDelayDays As NumericUpDown
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
End Class
