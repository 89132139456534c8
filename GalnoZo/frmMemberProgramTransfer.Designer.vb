<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberProgramTransfer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberProgramTransfer))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.txtProductName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtMemberNo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLimitDate = New System.Windows.Forms.Label()
        Me.txtRemainCount = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnMemberSearch = New RiverControl.RiverButton()
        Me.chkLimitCount = New RiverControl.rcCheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudRemainCount = New System.Windows.Forms.NumericUpDown()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMemberInfo = New RiverControl.RiverTextBox()
        Me.txtRecentPayment = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDiscountPrice = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRemainCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(464, 392)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(368, 392)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtDiscountPrice)
        Me.pnlMain.Controls.Add(Me.txtRecentPayment)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.txtMemberInfo)
        Me.pnlMain.Controls.Add(Me.chkLimitCount)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.nudRemainCount)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.lblTerm)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.btnMemberSearch)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtRemainCount)
        Me.pnlMain.Controls.Add(Me.txtLimitDate)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.txtMemberNo)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.lblProductType)
        Me.pnlMain.Controls.Add(Me.txtProductName)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Size = New System.Drawing.Size(544, 376)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "남은 횟수"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductType
        '
        Me.lblProductType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProductType.ForeColor = System.Drawing.Color.DimGray
        Me.lblProductType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProductType.Location = New System.Drawing.Point(8, 136)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(104, 24)
        Me.lblProductType.TabIndex = 7
        Me.lblProductType.Text = "이용 기간"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.Transparent
        Me.txtProductName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProductName.Location = New System.Drawing.Point(120, 104)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(416, 24)
        Me.txtProductName.TabIndex = 6
        Me.txtProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label1.Text = "프로그램"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "회원 번호"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberNo
        '
        Me.txtMemberNo.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberNo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberNo.ForeColor = System.Drawing.Color.Black
        Me.txtMemberNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberNo.Location = New System.Drawing.Point(120, 40)
        Me.txtMemberNo.Name = "txtMemberNo"
        Me.txtMemberNo.Size = New System.Drawing.Size(104, 24)
        Me.txtMemberNo.TabIndex = 2
        Me.txtMemberNo.Text = "[회원번호]"
        Me.txtMemberNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "이름"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(120, 72)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(104, 24)
        Me.txtMemberName.TabIndex = 4
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.Text = "프로그램 양도"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLimitDate
        '
        Me.txtLimitDate.BackColor = System.Drawing.Color.Transparent
        Me.txtLimitDate.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLimitDate.ForeColor = System.Drawing.Color.Black
        Me.txtLimitDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLimitDate.Location = New System.Drawing.Point(120, 136)
        Me.txtLimitDate.Name = "txtLimitDate"
        Me.txtLimitDate.Size = New System.Drawing.Size(416, 24)
        Me.txtLimitDate.TabIndex = 8
        Me.txtLimitDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRemainCount
        '
        Me.txtRemainCount.BackColor = System.Drawing.Color.Transparent
        Me.txtRemainCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRemainCount.ForeColor = System.Drawing.Color.Black
        Me.txtRemainCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRemainCount.Location = New System.Drawing.Point(120, 168)
        Me.txtRemainCount.Name = "txtRemainCount"
        Me.txtRemainCount.Size = New System.Drawing.Size(416, 24)
        Me.txtRemainCount.TabIndex = 10
        Me.txtRemainCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 232)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(528, 9)
        Me.RcDottedLine1.TabIndex = 14
        Me.RcDottedLine1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "양수 회원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemberSearch
        '
        Me.btnMemberSearch.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch.Location = New System.Drawing.Point(280, 248)
        Me.btnMemberSearch.Name = "btnMemberSearch"
        Me.btnMemberSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BlueFlatStyle
        Me.btnMemberSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch.SetImageXGap = 0
        Me.btnMemberSearch.SetImageYGap = 0
        Me.btnMemberSearch.SetLeftRounding = True
        Me.btnMemberSearch.SetOnOff = True
        Me.btnMemberSearch.SetRightRounding = True
        Me.btnMemberSearch.SetSubTextMode = False
        Me.btnMemberSearch.SetXGap = 0
        Me.btnMemberSearch.SetYGap = 0
        Me.btnMemberSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberSearch.TabIndex = 17
        Me.btnMemberSearch.Text = "회원 검색"
        Me.btnMemberSearch.UseVisualStyleBackColor = False
        '
        'chkLimitCount
        '
        Me.chkLimitCount.BackColor = System.Drawing.Color.Transparent
        Me.chkLimitCount.Checked = False
        Me.chkLimitCount.EventEnabled = True
        Me.chkLimitCount.fnGetText = "무제한"
        Me.chkLimitCount.Location = New System.Drawing.Point(280, 313)
        Me.chkLimitCount.Name = "chkLimitCount"
        Me.chkLimitCount.Size = New System.Drawing.Size(88, 23)
        Me.chkLimitCount.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "남은 횟수"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRemainCount
        '
        Me.nudRemainCount.Location = New System.Drawing.Point(120, 313)
        Me.nudRemainCount.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudRemainCount.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudRemainCount.Name = "nudRemainCount"
        Me.nudRemainCount.Size = New System.Drawing.Size(152, 23)
        Me.nudRemainCount.TabIndex = 23
        Me.nudRemainCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRemainCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(304, 281)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpEndDate.TabIndex = 21
        '
        'lblTerm
        '
        Me.lblTerm.BackColor = System.Drawing.Color.Transparent
        Me.lblTerm.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTerm.ForeColor = System.Drawing.Color.DimGray
        Me.lblTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTerm.Location = New System.Drawing.Point(272, 281)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(24, 23)
        Me.lblTerm.TabIndex = 20
        Me.lblTerm.Text = "~"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(120, 281)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(152, 23)
        Me.dtpStartDate.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "이용 기간"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 345)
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
        Me.txtEtcMemo.Size = New System.Drawing.Size(416, 23)
        Me.txtEtcMemo.TabIndex = 26
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 344)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "메모"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberInfo
        '
        Me.txtMemberInfo.BackColor = System.Drawing.Color.White
        Me.txtMemberInfo.ForeColor = System.Drawing.Color.Black
        Me.txtMemberInfo.Location = New System.Drawing.Point(120, 249)
        Me.txtMemberInfo.MaxLength = 200
        Me.txtMemberInfo.Name = "txtMemberInfo"
        Me.txtMemberInfo.ReadOnly = True
        Me.txtMemberInfo.SetBackColor = System.Drawing.Color.White
        Me.txtMemberInfo.SetBackColorChange = True
        Me.txtMemberInfo.SetEnterToTabTF = False
        Me.txtMemberInfo.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberInfo.SetInputAutoComma = False
        Me.txtMemberInfo.SetInputDecimalPoint = False
        Me.txtMemberInfo.SetInputMinus = False
        Me.txtMemberInfo.SetInputNumber = False
        Me.txtMemberInfo.SetInputPlus = False
        Me.txtMemberInfo.Size = New System.Drawing.Size(152, 23)
        Me.txtMemberInfo.TabIndex = 16
        Me.txtMemberInfo.TabStop = False
        Me.txtMemberInfo.TextDefault = ""
        '
        'txtRecentPayment
        '
        Me.txtRecentPayment.BackColor = System.Drawing.Color.Transparent
        Me.txtRecentPayment.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRecentPayment.ForeColor = System.Drawing.Color.Black
        Me.txtRecentPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRecentPayment.Location = New System.Drawing.Point(120, 200)
        Me.txtRecentPayment.Name = "txtRecentPayment"
        Me.txtRecentPayment.Size = New System.Drawing.Size(240, 24)
        Me.txtRecentPayment.TabIndex = 12
        Me.txtRecentPayment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "최근 결제"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountPrice
        '
        Me.txtDiscountPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtDiscountPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDiscountPrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtDiscountPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDiscountPrice.Location = New System.Drawing.Point(368, 200)
        Me.txtDiscountPrice.Name = "txtDiscountPrice"
        Me.txtDiscountPrice.Size = New System.Drawing.Size(168, 24)
        Me.txtDiscountPrice.TabIndex = 13
        Me.txtDiscountPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberProgramTransfer
        '
        Me.ClientSize = New System.Drawing.Size(560, 424)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberProgramTransfer"
        Me.Text = "프로그램 양도"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRemainCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents lblProductType As Label
    Friend WithEvents txtProductName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtMemberNo As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtRemainCount As Label
    Friend WithEvents txtLimitDate As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btnMemberSearch As RiverControl.RiverButton
    Friend WithEvents chkLimitCount As RiverControl.rcCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents nudRemainCount As NumericUpDown
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents lblTerm As Label
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtMemberInfo As RiverControl.RiverTextBox
    Friend WithEvents txtDiscountPrice As Label
    Friend WithEvents txtRecentPayment As Label
    Friend WithEvents Label11 As Label
End Class
