<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsPayStep1
    Inherits frm00ShowDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsPayStep1))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSmsMoney = New RiverControl.RiverTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.btnReset = New RiverControl.RiverButton()
        Me.btn5Thousand = New RiverControl.RiverButton()
        Me.btn1Milion = New RiverControl.RiverButton()
        Me.btn10Milion = New RiverControl.RiverButton()
        Me.txtRechargeMoney = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 224)
        Me.btnCancel.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(328, 224)
        Me.btnOk.TabIndex = 0
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.btnReset)
        Me.pnlMain.Controls.Add(Me.btn5Thousand)
        Me.pnlMain.Controls.Add(Me.btn1Milion)
        Me.pnlMain.Controls.Add(Me.btn10Milion)
        Me.pnlMain.Controls.Add(Me.txtRechargeMoney)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtSmsMoney)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(504, 208)
        Me.pnlMain.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(432, 23)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "메시지를 전송하기 위한 충전할 금액을 입력하여 주세요."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "잔액 충전"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsMoney
        '
        Me.txtSmsMoney.BackColor = System.Drawing.Color.White
        Me.txtSmsMoney.ForeColor = System.Drawing.Color.Black
        Me.txtSmsMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSmsMoney.Location = New System.Drawing.Point(120, 64)
        Me.txtSmsMoney.MaxLength = 10
        Me.txtSmsMoney.Name = "txtSmsMoney"
        Me.txtSmsMoney.ReadOnly = True
        Me.txtSmsMoney.SetBackColor = System.Drawing.Color.White
        Me.txtSmsMoney.SetBackColorChange = True
        Me.txtSmsMoney.SetEnterToTabTF = False
        Me.txtSmsMoney.SetForeColor = System.Drawing.Color.Black
        Me.txtSmsMoney.SetInputAutoComma = True
        Me.txtSmsMoney.SetInputDecimalPoint = False
        Me.txtSmsMoney.SetInputMinus = False
        Me.txtSmsMoney.SetInputNumber = True
        Me.txtSmsMoney.SetInputPlus = False
        Me.txtSmsMoney.Size = New System.Drawing.Size(128, 23)
        Me.txtSmsMoney.TabIndex = 5
        Me.txtSmsMoney.TabStop = False
        Me.txtSmsMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSmsMoney.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "현재 잔액"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "충전 금액을 입력하여 주세요. 최소 금액은 5,000원입니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 176)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(376, 24)
        Me.RcCommentLabel1.TabIndex = 14
        '
        'btnReset
        '
        Me.btnReset.ForeColor = System.Drawing.Color.OrangeRed
        Me.btnReset.Location = New System.Drawing.Point(408, 144)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.sky
        Me.btnReset.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReset.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReset.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReset.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReset.SetImageXGap = 0
        Me.btnReset.SetImageYGap = 0
        Me.btnReset.SetLeftRounding = True
        Me.btnReset.SetOnOff = True
        Me.btnReset.SetRightRounding = True
        Me.btnReset.SetSubTextMode = False
        Me.btnReset.SetXGap = 0
        Me.btnReset.SetYGap = 0
        Me.btnReset.Size = New System.Drawing.Size(88, 24)
        Me.btnReset.TabIndex = 13
        Me.btnReset.Text = "정정"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btn5Thousand
        '
        Me.btn5Thousand.ForeColor = System.Drawing.Color.Black
        Me.btn5Thousand.Location = New System.Drawing.Point(312, 144)
        Me.btn5Thousand.Name = "btn5Thousand"
        Me.btn5Thousand.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.sky
        Me.btn5Thousand.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btn5Thousand.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btn5Thousand.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn5Thousand.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btn5Thousand.SetImageXGap = 0
        Me.btn5Thousand.SetImageYGap = 0
        Me.btn5Thousand.SetLeftRounding = True
        Me.btn5Thousand.SetOnOff = True
        Me.btn5Thousand.SetRightRounding = True
        Me.btn5Thousand.SetSubTextMode = False
        Me.btn5Thousand.SetXGap = 0
        Me.btn5Thousand.SetYGap = 0
        Me.btn5Thousand.Size = New System.Drawing.Size(88, 24)
        Me.btn5Thousand.TabIndex = 12
        Me.btn5Thousand.Text = "오천"
        Me.btn5Thousand.UseVisualStyleBackColor = True
        '
        'btn1Milion
        '
        Me.btn1Milion.ForeColor = System.Drawing.Color.Black
        Me.btn1Milion.Location = New System.Drawing.Point(216, 144)
        Me.btn1Milion.Name = "btn1Milion"
        Me.btn1Milion.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.sky
        Me.btn1Milion.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btn1Milion.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btn1Milion.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn1Milion.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btn1Milion.SetImageXGap = 0
        Me.btn1Milion.SetImageYGap = 0
        Me.btn1Milion.SetLeftRounding = True
        Me.btn1Milion.SetOnOff = True
        Me.btn1Milion.SetRightRounding = True
        Me.btn1Milion.SetSubTextMode = False
        Me.btn1Milion.SetXGap = 0
        Me.btn1Milion.SetYGap = 0
        Me.btn1Milion.Size = New System.Drawing.Size(88, 24)
        Me.btn1Milion.TabIndex = 11
        Me.btn1Milion.Text = "일만"
        Me.btn1Milion.UseVisualStyleBackColor = True
        '
        'btn10Milion
        '
        Me.btn10Milion.ForeColor = System.Drawing.Color.Black
        Me.btn10Milion.Location = New System.Drawing.Point(120, 144)
        Me.btn10Milion.Name = "btn10Milion"
        Me.btn10Milion.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.sky
        Me.btn10Milion.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btn10Milion.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btn10Milion.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn10Milion.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btn10Milion.SetImageXGap = 0
        Me.btn10Milion.SetImageYGap = 0
        Me.btn10Milion.SetLeftRounding = True
        Me.btn10Milion.SetOnOff = True
        Me.btn10Milion.SetRightRounding = True
        Me.btn10Milion.SetSubTextMode = False
        Me.btn10Milion.SetXGap = 0
        Me.btn10Milion.SetYGap = 0
        Me.btn10Milion.Size = New System.Drawing.Size(88, 24)
        Me.btn10Milion.TabIndex = 10
        Me.btn10Milion.Text = "십만"
        Me.btn10Milion.UseVisualStyleBackColor = True
        '
        'txtRechargeMoney
        '
        Me.txtRechargeMoney.BackColor = System.Drawing.Color.White
        Me.txtRechargeMoney.ForeColor = System.Drawing.Color.Black
        Me.txtRechargeMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRechargeMoney.Location = New System.Drawing.Point(120, 112)
        Me.txtRechargeMoney.MaxLength = 10
        Me.txtRechargeMoney.Name = "txtRechargeMoney"
        Me.txtRechargeMoney.SetBackColor = System.Drawing.Color.White
        Me.txtRechargeMoney.SetBackColorChange = True
        Me.txtRechargeMoney.SetEnterToTabTF = False
        Me.txtRechargeMoney.SetForeColor = System.Drawing.Color.Black
        Me.txtRechargeMoney.SetInputAutoComma = True
        Me.txtRechargeMoney.SetInputDecimalPoint = False
        Me.txtRechargeMoney.SetInputMinus = False
        Me.txtRechargeMoney.SetInputNumber = True
        Me.txtRechargeMoney.SetInputPlus = False
        Me.txtRechargeMoney.Size = New System.Drawing.Size(128, 23)
        Me.txtRechargeMoney.TabIndex = 9
        Me.txtRechargeMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRechargeMoney.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "충전할 금액"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 96)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(488, 9)
        Me.RcDottedLine1.TabIndex = 30
        Me.RcDottedLine1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(256, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 24)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "*부가세 포함 금액"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSmsPayStep1
        '
        Me.ClientSize = New System.Drawing.Size(520, 256)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsPayStep1"
        Me.Text = "잔액 충전"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSmsMoney As RiverControl.RiverTextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents btnReset As RiverControl.RiverButton
    Friend WithEvents btn5Thousand As RiverControl.RiverButton
    Friend WithEvents btn1Milion As RiverControl.RiverButton
    Friend WithEvents btn10Milion As RiverControl.RiverButton
    Friend WithEvents txtRechargeMoney As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
