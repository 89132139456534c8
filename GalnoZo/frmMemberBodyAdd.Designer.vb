<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberBodyAdd
    Inherits frm00ShowDialog

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberBodyAdd))
        Me.txtWeight = New RiverControl.RiverTextBox()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtWidth = New RiverControl.RiverTextBox()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSkeletalMuscleMass = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBodyFatMass = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTotalBodyWater = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFatFreeMass = New RiverControl.RiverTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMineral = New RiverControl.RiverTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtProtein = New RiverControl.RiverTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBMI = New RiverControl.RiverTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtWaistHipRatio = New RiverControl.RiverTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPercentBodyFat = New RiverControl.RiverTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtBasalMetabolicRatio = New RiverControl.RiverTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtFitnessScore = New RiverControl.RiverTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtViscaeralFat = New RiverControl.RiverTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtBodyMemo = New RiverControl.RiverTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtAge = New RiverControl.RiverTextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtBodyCoaching = New RiverControl.RiverTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cboCoachUserName = New RiverControl.RiverCombo()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.dtpNextCheckDate = New System.Windows.Forms.DateTimePicker()
        Me.lblNextCheckDate = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 584)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 584)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.dtpNextCheckDate)
        Me.pnlMain.Controls.Add(Me.lblNextCheckDate)
        Me.pnlMain.Controls.Add(Me.cboCoachUserName)
        Me.pnlMain.Controls.Add(Me.Label35)
        Me.pnlMain.Controls.Add(Me.txtBodyCoaching)
        Me.pnlMain.Controls.Add(Me.Label33)
        Me.pnlMain.Controls.Add(Me.txtAge)
        Me.pnlMain.Controls.Add(Me.Label34)
        Me.pnlMain.Controls.Add(Me.Label32)
        Me.pnlMain.Controls.Add(Me.txtBodyMemo)
        Me.pnlMain.Controls.Add(Me.Label24)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.txtFitnessScore)
        Me.pnlMain.Controls.Add(Me.Label28)
        Me.pnlMain.Controls.Add(Me.Label29)
        Me.pnlMain.Controls.Add(Me.txtViscaeralFat)
        Me.pnlMain.Controls.Add(Me.Label30)
        Me.pnlMain.Controls.Add(Me.Label26)
        Me.pnlMain.Controls.Add(Me.txtBasalMetabolicRatio)
        Me.pnlMain.Controls.Add(Me.Label27)
        Me.pnlMain.Controls.Add(Me.txtPercentBodyFat)
        Me.pnlMain.Controls.Add(Me.Label25)
        Me.pnlMain.Controls.Add(Me.Label22)
        Me.pnlMain.Controls.Add(Me.txtWaistHipRatio)
        Me.pnlMain.Controls.Add(Me.Label23)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.txtBMI)
        Me.pnlMain.Controls.Add(Me.Label21)
        Me.pnlMain.Controls.Add(Me.Label19)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label18)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.txtMineral)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.txtProtein)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtFatFreeMass)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtTotalBodyWater)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtBodyFatMass)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtSkeletalMuscleMass)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.txtWidth)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtWeight)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.dtpRegDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 568)
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.White
        Me.txtWeight.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWeight.ForeColor = System.Drawing.Color.Black
        Me.txtWeight.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWeight.Location = New System.Drawing.Point(120, 297)
        Me.txtWeight.MaxLength = 10
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.SetBackColor = System.Drawing.Color.White
        Me.txtWeight.SetBackColorChange = True
        Me.txtWeight.SetEnterToTabTF = False
        Me.txtWeight.SetForeColor = System.Drawing.Color.Black
        Me.txtWeight.SetInputAutoComma = False
        Me.txtWeight.SetInputDecimalPoint = True
        Me.txtWeight.SetInputMinus = False
        Me.txtWeight.SetInputNumber = True
        Me.txtWeight.SetInputPlus = False
        Me.txtWeight.Size = New System.Drawing.Size(72, 23)
        Me.txtWeight.TabIndex = 19
        Me.txtWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtWeight.TextDefault = ""
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(120, 41)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpRegDate.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(520, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "체력 측정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWidth
        '
        Me.txtWidth.BackColor = System.Drawing.Color.White
        Me.txtWidth.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWidth.ForeColor = System.Drawing.Color.Black
        Me.txtWidth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWidth.Location = New System.Drawing.Point(120, 265)
        Me.txtWidth.MaxLength = 10
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.SetBackColor = System.Drawing.Color.White
        Me.txtWidth.SetBackColorChange = True
        Me.txtWidth.SetEnterToTabTF = False
        Me.txtWidth.SetForeColor = System.Drawing.Color.Black
        Me.txtWidth.SetInputAutoComma = False
        Me.txtWidth.SetInputDecimalPoint = True
        Me.txtWidth.SetInputMinus = False
        Me.txtWidth.SetInputNumber = True
        Me.txtWidth.SetInputPlus = False
        Me.txtWidth.Size = New System.Drawing.Size(72, 23)
        Me.txtWidth.TabIndex = 14
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtWidth.TextDefault = ""
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 216)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine2.TabIndex = 11
        Me.RcDottedLine2.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "키"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "체중"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "측정 일시"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(192, 297)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "kg"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(192, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "kg"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSkeletalMuscleMass
        '
        Me.txtSkeletalMuscleMass.BackColor = System.Drawing.Color.White
        Me.txtSkeletalMuscleMass.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSkeletalMuscleMass.ForeColor = System.Drawing.Color.Black
        Me.txtSkeletalMuscleMass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSkeletalMuscleMass.Location = New System.Drawing.Point(120, 329)
        Me.txtSkeletalMuscleMass.MaxLength = 10
        Me.txtSkeletalMuscleMass.Name = "txtSkeletalMuscleMass"
        Me.txtSkeletalMuscleMass.SetBackColor = System.Drawing.Color.White
        Me.txtSkeletalMuscleMass.SetBackColorChange = True
        Me.txtSkeletalMuscleMass.SetEnterToTabTF = False
        Me.txtSkeletalMuscleMass.SetForeColor = System.Drawing.Color.Black
        Me.txtSkeletalMuscleMass.SetInputAutoComma = False
        Me.txtSkeletalMuscleMass.SetInputDecimalPoint = True
        Me.txtSkeletalMuscleMass.SetInputMinus = False
        Me.txtSkeletalMuscleMass.SetInputNumber = True
        Me.txtSkeletalMuscleMass.SetInputPlus = False
        Me.txtSkeletalMuscleMass.Size = New System.Drawing.Size(72, 23)
        Me.txtSkeletalMuscleMass.TabIndex = 22
        Me.txtSkeletalMuscleMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSkeletalMuscleMass.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 328)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "골격근량"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(496, 329)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "kg"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBodyFatMass
        '
        Me.txtBodyFatMass.BackColor = System.Drawing.Color.White
        Me.txtBodyFatMass.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBodyFatMass.ForeColor = System.Drawing.Color.Black
        Me.txtBodyFatMass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBodyFatMass.Location = New System.Drawing.Point(424, 329)
        Me.txtBodyFatMass.MaxLength = 10
        Me.txtBodyFatMass.Name = "txtBodyFatMass"
        Me.txtBodyFatMass.SetBackColor = System.Drawing.Color.White
        Me.txtBodyFatMass.SetBackColorChange = True
        Me.txtBodyFatMass.SetEnterToTabTF = False
        Me.txtBodyFatMass.SetForeColor = System.Drawing.Color.Black
        Me.txtBodyFatMass.SetInputAutoComma = False
        Me.txtBodyFatMass.SetInputDecimalPoint = True
        Me.txtBodyFatMass.SetInputMinus = False
        Me.txtBodyFatMass.SetInputNumber = True
        Me.txtBodyFatMass.SetInputPlus = False
        Me.txtBodyFatMass.Size = New System.Drawing.Size(72, 23)
        Me.txtBodyFatMass.TabIndex = 25
        Me.txtBodyFatMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBodyFatMass.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(312, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "체지방량"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(192, 361)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "kg"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalBodyWater
        '
        Me.txtTotalBodyWater.BackColor = System.Drawing.Color.White
        Me.txtTotalBodyWater.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotalBodyWater.ForeColor = System.Drawing.Color.Black
        Me.txtTotalBodyWater.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTotalBodyWater.Location = New System.Drawing.Point(120, 361)
        Me.txtTotalBodyWater.MaxLength = 10
        Me.txtTotalBodyWater.Name = "txtTotalBodyWater"
        Me.txtTotalBodyWater.SetBackColor = System.Drawing.Color.White
        Me.txtTotalBodyWater.SetBackColorChange = True
        Me.txtTotalBodyWater.SetEnterToTabTF = False
        Me.txtTotalBodyWater.SetForeColor = System.Drawing.Color.Black
        Me.txtTotalBodyWater.SetInputAutoComma = False
        Me.txtTotalBodyWater.SetInputDecimalPoint = True
        Me.txtTotalBodyWater.SetInputMinus = False
        Me.txtTotalBodyWater.SetInputNumber = True
        Me.txtTotalBodyWater.SetInputPlus = False
        Me.txtTotalBodyWater.Size = New System.Drawing.Size(72, 23)
        Me.txtTotalBodyWater.TabIndex = 28
        Me.txtTotalBodyWater.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotalBodyWater.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 360)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "체수분"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(496, 361)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "kg"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFatFreeMass
        '
        Me.txtFatFreeMass.BackColor = System.Drawing.Color.White
        Me.txtFatFreeMass.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFatFreeMass.ForeColor = System.Drawing.Color.Black
        Me.txtFatFreeMass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFatFreeMass.Location = New System.Drawing.Point(424, 361)
        Me.txtFatFreeMass.MaxLength = 10
        Me.txtFatFreeMass.Name = "txtFatFreeMass"
        Me.txtFatFreeMass.SetBackColor = System.Drawing.Color.White
        Me.txtFatFreeMass.SetBackColorChange = True
        Me.txtFatFreeMass.SetEnterToTabTF = False
        Me.txtFatFreeMass.SetForeColor = System.Drawing.Color.Black
        Me.txtFatFreeMass.SetInputAutoComma = False
        Me.txtFatFreeMass.SetInputDecimalPoint = True
        Me.txtFatFreeMass.SetInputMinus = False
        Me.txtFatFreeMass.SetInputNumber = True
        Me.txtFatFreeMass.SetInputPlus = False
        Me.txtFatFreeMass.Size = New System.Drawing.Size(72, 23)
        Me.txtFatFreeMass.TabIndex = 31
        Me.txtFatFreeMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFatFreeMass.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(312, 360)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "제지방량"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(496, 393)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 23)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "kg"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMineral
        '
        Me.txtMineral.BackColor = System.Drawing.Color.White
        Me.txtMineral.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMineral.ForeColor = System.Drawing.Color.Black
        Me.txtMineral.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMineral.Location = New System.Drawing.Point(424, 393)
        Me.txtMineral.MaxLength = 10
        Me.txtMineral.Name = "txtMineral"
        Me.txtMineral.SetBackColor = System.Drawing.Color.White
        Me.txtMineral.SetBackColorChange = True
        Me.txtMineral.SetEnterToTabTF = False
        Me.txtMineral.SetForeColor = System.Drawing.Color.Black
        Me.txtMineral.SetInputAutoComma = False
        Me.txtMineral.SetInputDecimalPoint = True
        Me.txtMineral.SetInputMinus = False
        Me.txtMineral.SetInputNumber = True
        Me.txtMineral.SetInputPlus = False
        Me.txtMineral.Size = New System.Drawing.Size(72, 23)
        Me.txtMineral.TabIndex = 37
        Me.txtMineral.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMineral.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(312, 392)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 24)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "무기질"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(192, 393)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 23)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "kg"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProtein
        '
        Me.txtProtein.BackColor = System.Drawing.Color.White
        Me.txtProtein.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProtein.ForeColor = System.Drawing.Color.Black
        Me.txtProtein.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtProtein.Location = New System.Drawing.Point(120, 393)
        Me.txtProtein.MaxLength = 10
        Me.txtProtein.Name = "txtProtein"
        Me.txtProtein.SetBackColor = System.Drawing.Color.White
        Me.txtProtein.SetBackColorChange = True
        Me.txtProtein.SetEnterToTabTF = False
        Me.txtProtein.SetForeColor = System.Drawing.Color.Black
        Me.txtProtein.SetInputAutoComma = False
        Me.txtProtein.SetInputDecimalPoint = True
        Me.txtProtein.SetInputMinus = False
        Me.txtProtein.SetInputNumber = True
        Me.txtProtein.SetInputPlus = False
        Me.txtProtein.Size = New System.Drawing.Size(72, 23)
        Me.txtProtein.TabIndex = 34
        Me.txtProtein.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProtein.TextDefault = ""
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(8, 392)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "단백질"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(520, 23)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "체성분 분석"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(8, 440)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(520, 23)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "비만 진단"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 424)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine1.TabIndex = 39
        Me.RcDottedLine1.TabStop = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(192, 473)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 23)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "kg/㎡"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBMI
        '
        Me.txtBMI.BackColor = System.Drawing.Color.White
        Me.txtBMI.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBMI.ForeColor = System.Drawing.Color.Black
        Me.txtBMI.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBMI.Location = New System.Drawing.Point(120, 473)
        Me.txtBMI.MaxLength = 10
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.SetBackColor = System.Drawing.Color.White
        Me.txtBMI.SetBackColorChange = True
        Me.txtBMI.SetEnterToTabTF = False
        Me.txtBMI.SetForeColor = System.Drawing.Color.Black
        Me.txtBMI.SetInputAutoComma = False
        Me.txtBMI.SetInputDecimalPoint = True
        Me.txtBMI.SetInputMinus = False
        Me.txtBMI.SetInputNumber = True
        Me.txtBMI.SetInputPlus = False
        Me.txtBMI.Size = New System.Drawing.Size(72, 23)
        Me.txtBMI.TabIndex = 42
        Me.txtBMI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBMI.TextDefault = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(8, 472)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 24)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "BMI"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(192, 505)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 23)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWaistHipRatio
        '
        Me.txtWaistHipRatio.BackColor = System.Drawing.Color.White
        Me.txtWaistHipRatio.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWaistHipRatio.ForeColor = System.Drawing.Color.Black
        Me.txtWaistHipRatio.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWaistHipRatio.Location = New System.Drawing.Point(424, 473)
        Me.txtWaistHipRatio.MaxLength = 10
        Me.txtWaistHipRatio.Name = "txtWaistHipRatio"
        Me.txtWaistHipRatio.SetBackColor = System.Drawing.Color.White
        Me.txtWaistHipRatio.SetBackColorChange = True
        Me.txtWaistHipRatio.SetEnterToTabTF = False
        Me.txtWaistHipRatio.SetForeColor = System.Drawing.Color.Black
        Me.txtWaistHipRatio.SetInputAutoComma = False
        Me.txtWaistHipRatio.SetInputDecimalPoint = True
        Me.txtWaistHipRatio.SetInputMinus = False
        Me.txtWaistHipRatio.SetInputNumber = True
        Me.txtWaistHipRatio.SetInputPlus = False
        Me.txtWaistHipRatio.Size = New System.Drawing.Size(72, 23)
        Me.txtWaistHipRatio.TabIndex = 47
        Me.txtWaistHipRatio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtWaistHipRatio.TextDefault = ""
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 504)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 24)
        Me.Label23.TabIndex = 46
        Me.Label23.Text = "체지방률"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPercentBodyFat
        '
        Me.txtPercentBodyFat.BackColor = System.Drawing.Color.White
        Me.txtPercentBodyFat.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPercentBodyFat.ForeColor = System.Drawing.Color.Black
        Me.txtPercentBodyFat.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPercentBodyFat.Location = New System.Drawing.Point(120, 505)
        Me.txtPercentBodyFat.MaxLength = 10
        Me.txtPercentBodyFat.Name = "txtPercentBodyFat"
        Me.txtPercentBodyFat.SetBackColor = System.Drawing.Color.White
        Me.txtPercentBodyFat.SetBackColorChange = True
        Me.txtPercentBodyFat.SetEnterToTabTF = False
        Me.txtPercentBodyFat.SetForeColor = System.Drawing.Color.Black
        Me.txtPercentBodyFat.SetInputAutoComma = False
        Me.txtPercentBodyFat.SetInputDecimalPoint = True
        Me.txtPercentBodyFat.SetInputMinus = False
        Me.txtPercentBodyFat.SetInputNumber = True
        Me.txtPercentBodyFat.SetInputPlus = False
        Me.txtPercentBodyFat.Size = New System.Drawing.Size(72, 23)
        Me.txtPercentBodyFat.TabIndex = 45
        Me.txtPercentBodyFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPercentBodyFat.TextDefault = ""
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(312, 472)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 24)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "복부지방률"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(496, 505)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 23)
        Me.Label26.TabIndex = 51
        Me.Label26.Text = "kcal"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBasalMetabolicRatio
        '
        Me.txtBasalMetabolicRatio.BackColor = System.Drawing.Color.White
        Me.txtBasalMetabolicRatio.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBasalMetabolicRatio.ForeColor = System.Drawing.Color.Black
        Me.txtBasalMetabolicRatio.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBasalMetabolicRatio.Location = New System.Drawing.Point(424, 505)
        Me.txtBasalMetabolicRatio.MaxLength = 10
        Me.txtBasalMetabolicRatio.Name = "txtBasalMetabolicRatio"
        Me.txtBasalMetabolicRatio.SetBackColor = System.Drawing.Color.White
        Me.txtBasalMetabolicRatio.SetBackColorChange = True
        Me.txtBasalMetabolicRatio.SetEnterToTabTF = False
        Me.txtBasalMetabolicRatio.SetForeColor = System.Drawing.Color.Black
        Me.txtBasalMetabolicRatio.SetInputAutoComma = False
        Me.txtBasalMetabolicRatio.SetInputDecimalPoint = True
        Me.txtBasalMetabolicRatio.SetInputMinus = False
        Me.txtBasalMetabolicRatio.SetInputNumber = True
        Me.txtBasalMetabolicRatio.SetInputPlus = False
        Me.txtBasalMetabolicRatio.Size = New System.Drawing.Size(72, 23)
        Me.txtBasalMetabolicRatio.TabIndex = 50
        Me.txtBasalMetabolicRatio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBasalMetabolicRatio.TextDefault = ""
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(312, 504)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 24)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "기초대사량"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(496, 537)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 23)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "점"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFitnessScore
        '
        Me.txtFitnessScore.BackColor = System.Drawing.Color.White
        Me.txtFitnessScore.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFitnessScore.ForeColor = System.Drawing.Color.Black
        Me.txtFitnessScore.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFitnessScore.Location = New System.Drawing.Point(424, 537)
        Me.txtFitnessScore.MaxLength = 10
        Me.txtFitnessScore.Name = "txtFitnessScore"
        Me.txtFitnessScore.SetBackColor = System.Drawing.Color.White
        Me.txtFitnessScore.SetBackColorChange = True
        Me.txtFitnessScore.SetEnterToTabTF = False
        Me.txtFitnessScore.SetForeColor = System.Drawing.Color.Black
        Me.txtFitnessScore.SetInputAutoComma = False
        Me.txtFitnessScore.SetInputDecimalPoint = True
        Me.txtFitnessScore.SetInputMinus = False
        Me.txtFitnessScore.SetInputNumber = True
        Me.txtFitnessScore.SetInputPlus = False
        Me.txtFitnessScore.Size = New System.Drawing.Size(72, 23)
        Me.txtFitnessScore.TabIndex = 56
        Me.txtFitnessScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFitnessScore.TextDefault = ""
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(312, 536)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 24)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "신체발달점수"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(192, 537)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 23)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "레벨"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtViscaeralFat
        '
        Me.txtViscaeralFat.BackColor = System.Drawing.Color.White
        Me.txtViscaeralFat.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtViscaeralFat.ForeColor = System.Drawing.Color.Black
        Me.txtViscaeralFat.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtViscaeralFat.Location = New System.Drawing.Point(120, 537)
        Me.txtViscaeralFat.MaxLength = 10
        Me.txtViscaeralFat.Name = "txtViscaeralFat"
        Me.txtViscaeralFat.SetBackColor = System.Drawing.Color.White
        Me.txtViscaeralFat.SetBackColorChange = True
        Me.txtViscaeralFat.SetEnterToTabTF = False
        Me.txtViscaeralFat.SetForeColor = System.Drawing.Color.Black
        Me.txtViscaeralFat.SetInputAutoComma = False
        Me.txtViscaeralFat.SetInputDecimalPoint = True
        Me.txtViscaeralFat.SetInputMinus = False
        Me.txtViscaeralFat.SetInputNumber = True
        Me.txtViscaeralFat.SetInputPlus = False
        Me.txtViscaeralFat.Size = New System.Drawing.Size(72, 23)
        Me.txtViscaeralFat.TabIndex = 53
        Me.txtViscaeralFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtViscaeralFat.TextDefault = ""
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(8, 536)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 24)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "내장지방"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 168)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "메모"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBodyMemo
        '
        Me.txtBodyMemo.AcceptsReturn = True
        Me.txtBodyMemo.BackColor = System.Drawing.Color.White
        Me.txtBodyMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBodyMemo.ForeColor = System.Drawing.Color.Black
        Me.txtBodyMemo.Location = New System.Drawing.Point(120, 168)
        Me.txtBodyMemo.MaxLength = 200
        Me.txtBodyMemo.Multiline = True
        Me.txtBodyMemo.Name = "txtBodyMemo"
        Me.txtBodyMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBodyMemo.SetBackColor = System.Drawing.Color.White
        Me.txtBodyMemo.SetBackColorChange = True
        Me.txtBodyMemo.SetEnterToTabTF = False
        Me.txtBodyMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtBodyMemo.SetInputAutoComma = True
        Me.txtBodyMemo.SetInputDecimalPoint = False
        Me.txtBodyMemo.SetInputMinus = False
        Me.txtBodyMemo.SetInputNumber = False
        Me.txtBodyMemo.SetInputPlus = False
        Me.txtBodyMemo.Size = New System.Drawing.Size(448, 40)
        Me.txtBodyMemo.TabIndex = 10
        Me.txtBodyMemo.TextDefault = ""
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.Location = New System.Drawing.Point(192, 265)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 23)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "cm"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.Color.White
        Me.txtAge.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAge.ForeColor = System.Drawing.Color.Black
        Me.txtAge.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAge.Location = New System.Drawing.Point(424, 265)
        Me.txtAge.MaxLength = 10
        Me.txtAge.Name = "txtAge"
        Me.txtAge.SetBackColor = System.Drawing.Color.White
        Me.txtAge.SetBackColorChange = True
        Me.txtAge.SetEnterToTabTF = False
        Me.txtAge.SetForeColor = System.Drawing.Color.Black
        Me.txtAge.SetInputAutoComma = True
        Me.txtAge.SetInputDecimalPoint = True
        Me.txtAge.SetInputMinus = False
        Me.txtAge.SetInputNumber = True
        Me.txtAge.SetInputPlus = False
        Me.txtAge.Size = New System.Drawing.Size(72, 23)
        Me.txtAge.TabIndex = 17
        Me.txtAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAge.TextDefault = ""
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Location = New System.Drawing.Point(312, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 24)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "나이"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBodyCoaching
        '
        Me.txtBodyCoaching.AcceptsReturn = True
        Me.txtBodyCoaching.BackColor = System.Drawing.Color.White
        Me.txtBodyCoaching.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBodyCoaching.ForeColor = System.Drawing.Color.Black
        Me.txtBodyCoaching.Location = New System.Drawing.Point(120, 104)
        Me.txtBodyCoaching.MaxLength = 200
        Me.txtBodyCoaching.Multiline = True
        Me.txtBodyCoaching.Name = "txtBodyCoaching"
        Me.txtBodyCoaching.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBodyCoaching.SetBackColor = System.Drawing.Color.White
        Me.txtBodyCoaching.SetBackColorChange = True
        Me.txtBodyCoaching.SetEnterToTabTF = False
        Me.txtBodyCoaching.SetForeColor = System.Drawing.Color.Black
        Me.txtBodyCoaching.SetInputAutoComma = True
        Me.txtBodyCoaching.SetInputDecimalPoint = False
        Me.txtBodyCoaching.SetInputMinus = False
        Me.txtBodyCoaching.SetInputNumber = False
        Me.txtBodyCoaching.SetInputPlus = False
        Me.txtBodyCoaching.Size = New System.Drawing.Size(448, 56)
        Me.txtBodyCoaching.TabIndex = 8
        Me.txtBodyCoaching.TextDefault = ""
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 24)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "트레이닝"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCoachUserName
        '
        Me.cboCoachUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCoachUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCoachUserName.fnSetDefaultTextColor = True
        Me.cboCoachUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCoachUserName.ItemHeight = 17
        Me.cboCoachUserName.Location = New System.Drawing.Point(120, 73)
        Me.cboCoachUserName.Name = "cboCoachUserName"
        Me.cboCoachUserName.Size = New System.Drawing.Size(144, 23)
        Me.cboCoachUserName.TabIndex = 6
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label35.Location = New System.Drawing.Point(8, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 24)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "코치"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpNextCheckDate
        '
        Me.dtpNextCheckDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpNextCheckDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextCheckDate.Location = New System.Drawing.Point(424, 41)
        Me.dtpNextCheckDate.Name = "dtpNextCheckDate"
        Me.dtpNextCheckDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpNextCheckDate.TabIndex = 4
        '
        'lblNextCheckDate
        '
        Me.lblNextCheckDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNextCheckDate.ForeColor = System.Drawing.Color.DimGray
        Me.lblNextCheckDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNextCheckDate.Location = New System.Drawing.Point(312, 40)
        Me.lblNextCheckDate.Name = "lblNextCheckDate"
        Me.lblNextCheckDate.Size = New System.Drawing.Size(104, 24)
        Me.lblNextCheckDate.TabIndex = 3
        Me.lblNextCheckDate.Text = "다음 측정일"
        Me.lblNextCheckDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberBodyAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 616)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberBodyAdd"
        Me.Text = "체력 측정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As Label
    Friend WithEvents txtWeight As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpRegDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents txtWidth As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtBasalMetabolicRatio As RiverControl.RiverTextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtPercentBodyFat As RiverControl.RiverTextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txtWaistHipRatio As RiverControl.RiverTextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtBMI As RiverControl.RiverTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label18 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtMineral As RiverControl.RiverTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtProtein As RiverControl.RiverTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtFatFreeMass As RiverControl.RiverTextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTotalBodyWater As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtBodyFatMass As RiverControl.RiverTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSkeletalMuscleMass As RiverControl.RiverTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtFitnessScore As RiverControl.RiverTextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtViscaeralFat As RiverControl.RiverTextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtAge As RiverControl.RiverTextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtBodyMemo As RiverControl.RiverTextBox
    Friend WithEvents txtBodyCoaching As RiverControl.RiverTextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents cboCoachUserName As RiverControl.RiverCombo
    Friend WithEvents Label35 As Label
    Friend WithEvents dtpNextCheckDate As DateTimePicker
    Friend WithEvents lblNextCheckDate As Label
End Class
