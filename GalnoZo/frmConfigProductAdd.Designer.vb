<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigProductAdd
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
        Me.txtProductName = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtProductPrice = New RiverControl.RiverTextBox()
        Me.nudLimitDay = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudLimitCount = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboProductGroup = New RiverControl.RiverCombo()
        Me.txtProductDesc = New RiverControl.RiverTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudLimitMonth = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.chkLimitCount = New RiverControl.rcCheckBox()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.btnColorPicker = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLimitDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLimitCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLimitMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(392, 312)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(296, 312)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RiverPanel1)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.chkLimitCount)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.nudLimitMonth)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.txtProductDesc)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.cboProductGroup)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.nudLimitCount)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.nudLimitDay)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtProductName)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtProductPrice)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(472, 296)
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.White
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.Location = New System.Drawing.Point(120, 73)
        Me.txtProductName.MaxLength = 20
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.SetBackColor = System.Drawing.Color.White
        Me.txtProductName.SetBackColorChange = True
        Me.txtProductName.SetEnterToTabTF = False
        Me.txtProductName.SetForeColor = System.Drawing.Color.Black
        Me.txtProductName.SetInputAutoComma = False
        Me.txtProductName.SetInputDecimalPoint = False
        Me.txtProductName.SetInputMinus = False
        Me.txtProductName.SetInputNumber = False
        Me.txtProductName.SetInputPlus = False
        Me.txtProductName.Size = New System.Drawing.Size(344, 23)
        Me.txtProductName.TabIndex = 4
        Me.txtProductName.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "프로그램 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductPrice
        '
        Me.txtProductPrice.BackColor = System.Drawing.Color.White
        Me.txtProductPrice.ForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtProductPrice.Location = New System.Drawing.Point(120, 137)
        Me.txtProductPrice.MaxLength = 10
        Me.txtProductPrice.Name = "txtProductPrice"
        Me.txtProductPrice.SetBackColor = System.Drawing.Color.White
        Me.txtProductPrice.SetBackColorChange = True
        Me.txtProductPrice.SetEnterToTabTF = False
        Me.txtProductPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.SetInputAutoComma = True
        Me.txtProductPrice.SetInputDecimalPoint = False
        Me.txtProductPrice.SetInputMinus = True
        Me.txtProductPrice.SetInputNumber = True
        Me.txtProductPrice.SetInputPlus = False
        Me.txtProductPrice.Size = New System.Drawing.Size(80, 23)
        Me.txtProductPrice.TabIndex = 8
        Me.txtProductPrice.Text = "0"
        Me.txtProductPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProductPrice.TextDefault = ""
        '
        'nudLimitDay
        '
        Me.nudLimitDay.Location = New System.Drawing.Point(240, 169)
        Me.nudLimitDay.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudLimitDay.Name = "nudLimitDay"
        Me.nudLimitDay.Size = New System.Drawing.Size(80, 23)
        Me.nudLimitDay.TabIndex = 13
        Me.nudLimitDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(320, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 24)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(200, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 24)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "회"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudLimitCount
        '
        Me.nudLimitCount.Enabled = False
        Me.nudLimitCount.Location = New System.Drawing.Point(120, 201)
        Me.nudLimitCount.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudLimitCount.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudLimitCount.Name = "nudLimitCount"
        Me.nudLimitCount.Size = New System.Drawing.Size(80, 23)
        Me.nudLimitCount.TabIndex = 16
        Me.nudLimitCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLimitCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "이용 횟수"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "이용 기간"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "사용 여부"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "이용 금액"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "프로그램명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "프로그램 그룹"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProductGroup
        '
        Me.cboProductGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboProductGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProductGroup.fnSetDefaultTextColor = True
        Me.cboProductGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboProductGroup.ItemHeight = 17
        Me.cboProductGroup.Location = New System.Drawing.Point(120, 41)
        Me.cboProductGroup.Name = "cboProductGroup"
        Me.cboProductGroup.Size = New System.Drawing.Size(344, 23)
        Me.cboProductGroup.TabIndex = 2
        '
        'txtProductDesc
        '
        Me.txtProductDesc.BackColor = System.Drawing.Color.White
        Me.txtProductDesc.ForeColor = System.Drawing.Color.Black
        Me.txtProductDesc.Location = New System.Drawing.Point(120, 233)
        Me.txtProductDesc.MaxLength = 100
        Me.txtProductDesc.Name = "txtProductDesc"
        Me.txtProductDesc.SetBackColor = System.Drawing.Color.White
        Me.txtProductDesc.SetBackColorChange = True
        Me.txtProductDesc.SetEnterToTabTF = False
        Me.txtProductDesc.SetForeColor = System.Drawing.Color.Black
        Me.txtProductDesc.SetInputAutoComma = False
        Me.txtProductDesc.SetInputDecimalPoint = False
        Me.txtProductDesc.SetInputMinus = False
        Me.txtProductDesc.SetInputNumber = False
        Me.txtProductDesc.SetInputPlus = False
        Me.txtProductDesc.Size = New System.Drawing.Size(344, 23)
        Me.txtProductDesc.TabIndex = 20
        Me.txtProductDesc.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "간략 설명"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(200, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 24)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "원"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudLimitMonth
        '
        Me.nudLimitMonth.Location = New System.Drawing.Point(120, 169)
        Me.nudLimitMonth.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.nudLimitMonth.Name = "nudLimitMonth"
        Me.nudLimitMonth.Size = New System.Drawing.Size(80, 23)
        Me.nudLimitMonth.TabIndex = 11
        Me.nudLimitMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLimitMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(200, 168)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 24)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "개월"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 264)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(150, 24)
        Me.chkUseTF.TabIndex = 22
        '
        'chkLimitCount
        '
        Me.chkLimitCount.BackColor = System.Drawing.Color.Transparent
        Me.chkLimitCount.Checked = False
        Me.chkLimitCount.EventEnabled = True
        Me.chkLimitCount.fnGetText = "무제한"
        Me.chkLimitCount.Location = New System.Drawing.Point(240, 200)
        Me.chkLimitCount.Name = "chkLimitCount"
        Me.chkLimitCount.Size = New System.Drawing.Size(150, 24)
        Me.chkLimitCount.TabIndex = 18
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.White
        Me.RiverPanel1.Controls.Add(Me.btnColorPicker)
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(120, 104)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(80, 24)
        Me.RiverPanel1.TabIndex = 6
        '
        'btnColorPicker
        '
        Me.btnColorPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColorPicker.Location = New System.Drawing.Point(1, 1)
        Me.btnColorPicker.Name = "btnColorPicker"
        Me.btnColorPicker.Size = New System.Drawing.Size(78, 22)
        Me.btnColorPicker.TabIndex = 0
        Me.btnColorPicker.Text = "변경"
        Me.btnColorPicker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "표시 색상"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.Color = System.Drawing.Color.White
        Me.ColorDialog1.FullOpen = True
        '
        'frmConfigProductAdd
        '
        Me.ClientSize = New System.Drawing.Size(488, 344)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigProductAdd"
        Me.Text = "프로그램 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLimitDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLimitCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLimitMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtProductName As RiverControl.RiverTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtProductPrice As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents nudLimitCount As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents nudLimitDay As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtProductDesc As RiverControl.RiverTextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cboProductGroup As RiverControl.RiverCombo
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents nudLimitMonth As NumericUpDown
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents chkLimitCount As RiverControl.rcCheckBox
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents btnColorPicker As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
