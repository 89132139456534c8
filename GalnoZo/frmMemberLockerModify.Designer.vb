<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberLockerModify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberLockerModify))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLockerDeposit = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLockerPassword = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboLocker = New RiverControl.RiverCombo()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboLockerNumber = New RiverControl.RiverCombo()
        Me.lblLockerStatus = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLockerPrice = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(328, 248)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(232, 248)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtLockerPrice)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.lblLockerStatus)
        Me.pnlMain.Controls.Add(Me.cboLockerNumber)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.cboLocker)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtLockerDeposit)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtLockerPassword)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(408, 232)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(328, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "사물함 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "사물함 번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerDeposit
        '
        Me.txtLockerDeposit.BackColor = System.Drawing.Color.White
        Me.txtLockerDeposit.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerDeposit.ForeColor = System.Drawing.Color.Black
        Me.txtLockerDeposit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLockerDeposit.Location = New System.Drawing.Point(120, 137)
        Me.txtLockerDeposit.MaxLength = 10
        Me.txtLockerDeposit.Name = "txtLockerDeposit"
        Me.txtLockerDeposit.SetBackColor = System.Drawing.Color.White
        Me.txtLockerDeposit.SetBackColorChange = True
        Me.txtLockerDeposit.SetEnterToTabTF = False
        Me.txtLockerDeposit.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerDeposit.SetInputAutoComma = True
        Me.txtLockerDeposit.SetInputDecimalPoint = False
        Me.txtLockerDeposit.SetInputMinus = False
        Me.txtLockerDeposit.SetInputNumber = True
        Me.txtLockerDeposit.SetInputPlus = False
        Me.txtLockerDeposit.Size = New System.Drawing.Size(128, 23)
        Me.txtLockerDeposit.TabIndex = 13
        Me.txtLockerDeposit.Text = "0"
        Me.txtLockerDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerDeposit.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "보증금"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerPassword
        '
        Me.txtLockerPassword.BackColor = System.Drawing.Color.White
        Me.txtLockerPassword.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerPassword.ForeColor = System.Drawing.Color.Black
        Me.txtLockerPassword.Location = New System.Drawing.Point(120, 169)
        Me.txtLockerPassword.MaxLength = 10
        Me.txtLockerPassword.Name = "txtLockerPassword"
        Me.txtLockerPassword.SetBackColor = System.Drawing.Color.White
        Me.txtLockerPassword.SetBackColorChange = True
        Me.txtLockerPassword.SetEnterToTabTF = False
        Me.txtLockerPassword.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerPassword.SetInputAutoComma = True
        Me.txtLockerPassword.SetInputDecimalPoint = False
        Me.txtLockerPassword.SetInputMinus = False
        Me.txtLockerPassword.SetInputNumber = False
        Me.txtLockerPassword.SetInputPlus = False
        Me.txtLockerPassword.Size = New System.Drawing.Size(128, 23)
        Me.txtLockerPassword.TabIndex = 15
        Me.txtLockerPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLockerPassword.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "비밀번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "이용 기간"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpStartDate.Enabled = False
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(120, 201)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpStartDate.TabIndex = 7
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
        Me.Label6.Text = "사물함 구분"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLocker
        '
        Me.cboLocker.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboLocker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocker.fnSetDefaultTextColor = True
        Me.cboLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboLocker.ItemHeight = 17
        Me.cboLocker.Location = New System.Drawing.Point(120, 41)
        Me.cboLocker.Name = "cboLocker"
        Me.cboLocker.Size = New System.Drawing.Size(128, 23)
        Me.cboLocker.TabIndex = 2
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(272, 201)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpEndDate.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(248, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "~"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboLockerNumber
        '
        Me.cboLockerNumber.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboLockerNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLockerNumber.fnSetDefaultTextColor = True
        Me.cboLockerNumber.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboLockerNumber.ItemHeight = 17
        Me.cboLockerNumber.Location = New System.Drawing.Point(120, 73)
        Me.cboLockerNumber.Name = "cboLockerNumber"
        Me.cboLockerNumber.Size = New System.Drawing.Size(128, 23)
        Me.cboLockerNumber.TabIndex = 4
        '
        'lblLockerStatus
        '
        Me.lblLockerStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblLockerStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLockerStatus.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblLockerStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLockerStatus.Location = New System.Drawing.Point(256, 72)
        Me.lblLockerStatus.Name = "lblLockerStatus"
        Me.lblLockerStatus.Size = New System.Drawing.Size(144, 24)
        Me.lblLockerStatus.TabIndex = 5
        Me.lblLockerStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "이용료"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerPrice
        '
        Me.txtLockerPrice.BackColor = System.Drawing.Color.White
        Me.txtLockerPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerPrice.ForeColor = System.Drawing.Color.Black
        Me.txtLockerPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLockerPrice.Location = New System.Drawing.Point(120, 105)
        Me.txtLockerPrice.MaxLength = 10
        Me.txtLockerPrice.Name = "txtLockerPrice"
        Me.txtLockerPrice.SetBackColor = System.Drawing.Color.White
        Me.txtLockerPrice.SetBackColorChange = True
        Me.txtLockerPrice.SetEnterToTabTF = False
        Me.txtLockerPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerPrice.SetInputAutoComma = True
        Me.txtLockerPrice.SetInputDecimalPoint = False
        Me.txtLockerPrice.SetInputMinus = False
        Me.txtLockerPrice.SetInputNumber = True
        Me.txtLockerPrice.SetInputPlus = False
        Me.txtLockerPrice.Size = New System.Drawing.Size(128, 23)
        Me.txtLockerPrice.TabIndex = 11
        Me.txtLockerPrice.Text = "0"
        Me.txtLockerPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerPrice.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "  사용"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용중"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 312)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(150, 23)
        Me.chkUseTF.TabIndex = 18
        Me.chkUseTF.Visible = False
        '
        'frmMemberLockerModify
        '
        Me.ClientSize = New System.Drawing.Size(424, 280)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberLockerModify"
        Me.Text = "사물함 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLockerPassword As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLockerDeposit As RiverControl.RiverTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboLocker As RiverControl.RiverCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtLockerPrice As RiverControl.RiverTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblLockerStatus As System.Windows.Forms.Label
    Friend WithEvents cboLockerNumber As RiverControl.RiverCombo
End Class
