<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLockerAddForMemberSelect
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
        Me.txtLockerPrice = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLockerDeposit = New RiverControl.RiverTextBox()
        Me.txtLockerPassword = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLockerName = New System.Windows.Forms.Label()
        Me.txtLockerNumber = New System.Windows.Forms.Label()
        Me.btnMemberSearch = New RiverControl.RiverButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMemberName = New RiverControl.RiverTextBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(272, 248)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(176, 248)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.btnMemberSearch)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtLockerNumber)
        Me.pnlMain.Controls.Add(Me.txtLockerName)
        Me.pnlMain.Controls.Add(Me.txtLockerPrice)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtLockerDeposit)
        Me.pnlMain.Controls.Add(Me.txtLockerPassword)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(352, 232)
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
        Me.txtLockerPrice.TabIndex = 6
        Me.txtLockerPrice.Text = "0"
        Me.txtLockerPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerPrice.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "이용료"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtLockerDeposit.TabIndex = 8
        Me.txtLockerDeposit.Text = "0"
        Me.txtLockerDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerDeposit.TextDefault = ""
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
        Me.txtLockerPassword.TabIndex = 10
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
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "비밀번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "보증금"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'txtLockerName
        '
        Me.txtLockerName.BackColor = System.Drawing.Color.Transparent
        Me.txtLockerName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerName.ForeColor = System.Drawing.Color.Black
        Me.txtLockerName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLockerName.Location = New System.Drawing.Point(120, 40)
        Me.txtLockerName.Name = "txtLockerName"
        Me.txtLockerName.Size = New System.Drawing.Size(200, 24)
        Me.txtLockerName.TabIndex = 2
        Me.txtLockerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerNumber
        '
        Me.txtLockerNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtLockerNumber.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerNumber.ForeColor = System.Drawing.Color.Black
        Me.txtLockerNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLockerNumber.Location = New System.Drawing.Point(120, 72)
        Me.txtLockerNumber.Name = "txtLockerNumber"
        Me.txtLockerNumber.Size = New System.Drawing.Size(200, 24)
        Me.txtLockerNumber.TabIndex = 4
        Me.txtLockerNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemberSearch
        '
        Me.btnMemberSearch.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch.Location = New System.Drawing.Point(256, 200)
        Me.btnMemberSearch.Name = "btnMemberSearch"
        Me.btnMemberSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SkyBlue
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
        Me.btnMemberSearch.TabIndex = 13
        Me.btnMemberSearch.Text = "회원 검색"
        Me.btnMemberSearch.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "대상 회원"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.White
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.Location = New System.Drawing.Point(120, 201)
        Me.txtMemberName.MaxLength = 10
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.ReadOnly = True
        Me.txtMemberName.SetBackColor = System.Drawing.Color.White
        Me.txtMemberName.SetBackColorChange = True
        Me.txtMemberName.SetEnterToTabTF = False
        Me.txtMemberName.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberName.SetInputAutoComma = True
        Me.txtMemberName.SetInputDecimalPoint = False
        Me.txtMemberName.SetInputMinus = False
        Me.txtMemberName.SetInputNumber = False
        Me.txtMemberName.SetInputPlus = False
        Me.txtMemberName.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberName.TabIndex = 12
        Me.txtMemberName.TabStop = False
        Me.txtMemberName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMemberName.TextDefault = ""
        '
        'frmLockerAddForMemberSelect
        '
        Me.ClientSize = New System.Drawing.Size(368, 280)
        Me.DoubleBuffered = True
        Me.Name = "frmLockerAddForMemberSelect"
        Me.Text = "사물함 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtLockerPrice As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtLockerDeposit As RiverControl.RiverTextBox
    Friend WithEvents txtLockerPassword As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtLockerNumber As Label
    Friend WithEvents txtLockerName As Label
    Friend WithEvents txtMemberName As RiverControl.RiverTextBox
    Friend WithEvents btnMemberSearch As RiverControl.RiverButton
    Friend WithEvents Label8 As Label
End Class
