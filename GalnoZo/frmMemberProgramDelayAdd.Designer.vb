<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberProgramDelayAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberProgramDelayAdd))
        Me.cboMemberProgram = New RiverControl.RiverCombo()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rsDelayDiv = New RiverControl.rcSwitch()
        Me.txtDelayName = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.nudDelayDays = New System.Windows.Forms.NumericUpDown()
        Me.dtpDelayStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpDelayEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.txtMemberNo = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDelayDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(336, 328)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(240, 328)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.dtpDelayEndDate)
        Me.pnlMain.Controls.Add(Me.dtpDelayStartDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.lblCount)
        Me.pnlMain.Controls.Add(Me.nudDelayDays)
        Me.pnlMain.Controls.Add(Me.txtDelayName)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.rsDelayDiv)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.txtMemberNo)
        Me.pnlMain.Controls.Add(Me.cboMemberProgram)
        Me.pnlMain.Controls.Add(Me.Label18)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(416, 312)
        '
        'cboMemberProgram
        '
        Me.cboMemberProgram.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberProgram.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberProgram.fnSetDefaultTextColor = True
        Me.cboMemberProgram.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberProgram.ItemHeight = 17
        Me.cboMemberProgram.Location = New System.Drawing.Point(120, 121)
        Me.cboMemberProgram.Name = "cboMemberProgram"
        Me.cboMemberProgram.Size = New System.Drawing.Size(176, 23)
        Me.cboMemberProgram.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 24)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "회원 프로그램"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.Text = "연기·연장 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(8, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "구분"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rsDelayDiv
        '
        Me.rsDelayDiv.BackColor = System.Drawing.Color.Transparent
        Me.rsDelayDiv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsDelayDiv.Checked = True
        Me.rsDelayDiv.fnChecked = True
        Me.rsDelayDiv.fnSetOffText = "연장"
        Me.rsDelayDiv.fnSetOnText = "연기"
        Me.rsDelayDiv.Location = New System.Drawing.Point(120, 152)
        Me.rsDelayDiv.Name = "rsDelayDiv"
        Me.rsDelayDiv.Size = New System.Drawing.Size(176, 24)
        Me.rsDelayDiv.TabIndex = 9
        '
        'txtDelayName
        '
        Me.txtDelayName.BackColor = System.Drawing.Color.White
        Me.txtDelayName.ForeColor = System.Drawing.Color.Black
        Me.txtDelayName.Location = New System.Drawing.Point(120, 185)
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
        Me.txtDelayName.Size = New System.Drawing.Size(288, 23)
        Me.txtDelayName.TabIndex = 11
        Me.txtDelayName.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "사유"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 248)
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
        Me.lblCount.Location = New System.Drawing.Point(248, 249)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(32, 23)
        Me.lblCount.TabIndex = 18
        Me.lblCount.Text = "일"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudDelayDays
        '
        Me.nudDelayDays.Enabled = False
        Me.nudDelayDays.Location = New System.Drawing.Point(120, 249)
        Me.nudDelayDays.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudDelayDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDelayDays.Name = "nudDelayDays"
        Me.nudDelayDays.Size = New System.Drawing.Size(128, 23)
        Me.nudDelayDays.TabIndex = 17
        Me.nudDelayDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDelayDays.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'dtpDelayStartDate
        '
        Me.dtpDelayStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDelayStartDate.Location = New System.Drawing.Point(120, 217)
        Me.dtpDelayStartDate.Name = "dtpDelayStartDate"
        Me.dtpDelayStartDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpDelayStartDate.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "연기 기간"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDelayEndDate
        '
        Me.dtpDelayEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDelayEndDate.Location = New System.Drawing.Point(280, 217)
        Me.dtpDelayEndDate.Name = "dtpDelayEndDate"
        Me.dtpDelayEndDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpDelayEndDate.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(248, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 23)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "~"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 281)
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
        Me.txtEtcMemo.Size = New System.Drawing.Size(288, 23)
        Me.txtEtcMemo.TabIndex = 20
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "휴식 메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 104)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(400, 9)
        Me.RcDottedLine2.TabIndex = 5
        Me.RcDottedLine2.TabStop = False
        '
        'txtMemberNo
        '
        Me.txtMemberNo.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberNo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberNo.ForeColor = System.Drawing.Color.Black
        Me.txtMemberNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberNo.Location = New System.Drawing.Point(120, 40)
        Me.txtMemberNo.Name = "txtMemberNo"
        Me.txtMemberNo.Size = New System.Drawing.Size(176, 24)
        Me.txtMemberNo.TabIndex = 2
        Me.txtMemberNo.Text = "[회원번호]"
        Me.txtMemberNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(120, 72)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(176, 24)
        Me.txtMemberName.TabIndex = 4
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "회원번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "이름"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberProgramDelayAdd
        '
        Me.ClientSize = New System.Drawing.Size(432, 360)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberProgramDelayAdd"
        Me.Text = "연기·연장 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDelayDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboMemberProgram As RiverControl.RiverCombo
    Friend WithEvents Label18 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents rsDelayDiv As RiverControl.rcSwitch
    Friend WithEvents Label17 As Label
    Friend WithEvents txtDelayName As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblCount As Label
    Friend WithEvents nudDelayDays As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents dtpDelayEndDate As DateTimePicker
    Friend WithEvents dtpDelayStartDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents txtMemberNo As Label
End Class
