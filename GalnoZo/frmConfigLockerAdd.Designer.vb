<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigLockerAdd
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLockerName = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLockerPrice = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLockerDeposit = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudStartNumber = New System.Windows.Forms.NumericUpDown()
        Me.nudEndNumber = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEndNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(352, 184)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(256, 184)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.nudEndNumber)
        Me.pnlMain.Controls.Add(Me.nudStartNumber)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtLockerDeposit)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtLockerPrice)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtLockerName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(432, 168)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "사물함 설정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerName
        '
        Me.txtLockerName.BackColor = System.Drawing.Color.White
        Me.txtLockerName.ForeColor = System.Drawing.Color.Black
        Me.txtLockerName.Location = New System.Drawing.Point(120, 41)
        Me.txtLockerName.MaxLength = 10
        Me.txtLockerName.Name = "txtLockerName"
        Me.txtLockerName.SetBackColor = System.Drawing.Color.White
        Me.txtLockerName.SetBackColorChange = True
        Me.txtLockerName.SetEnterToTabTF = False
        Me.txtLockerName.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerName.SetInputAutoComma = False
        Me.txtLockerName.SetInputDecimalPoint = False
        Me.txtLockerName.SetInputMinus = False
        Me.txtLockerName.SetInputNumber = False
        Me.txtLockerName.SetInputPlus = False
        Me.txtLockerName.Size = New System.Drawing.Size(160, 23)
        Me.txtLockerName.TabIndex = 8
        Me.txtLockerName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "사물함 이름"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerPrice
        '
        Me.txtLockerPrice.BackColor = System.Drawing.Color.White
        Me.txtLockerPrice.ForeColor = System.Drawing.Color.Black
        Me.txtLockerPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLockerPrice.Location = New System.Drawing.Point(120, 73)
        Me.txtLockerPrice.MaxLength = 20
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
        Me.txtLockerPrice.Size = New System.Drawing.Size(160, 23)
        Me.txtLockerPrice.TabIndex = 11
        Me.txtLockerPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerPrice.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "이용료"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerDeposit
        '
        Me.txtLockerDeposit.BackColor = System.Drawing.Color.White
        Me.txtLockerDeposit.ForeColor = System.Drawing.Color.Black
        Me.txtLockerDeposit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLockerDeposit.Location = New System.Drawing.Point(120, 105)
        Me.txtLockerDeposit.MaxLength = 20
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
        Me.txtLockerDeposit.Size = New System.Drawing.Size(160, 23)
        Me.txtLockerDeposit.TabIndex = 14
        Me.txtLockerDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLockerDeposit.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "보증금"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "사물함 번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudStartNumber
        '
        Me.nudStartNumber.Location = New System.Drawing.Point(120, 136)
        Me.nudStartNumber.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudStartNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStartNumber.Name = "nudStartNumber"
        Me.nudStartNumber.Size = New System.Drawing.Size(88, 23)
        Me.nudStartNumber.TabIndex = 20
        Me.nudStartNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudStartNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudEndNumber
        '
        Me.nudEndNumber.Location = New System.Drawing.Point(240, 136)
        Me.nudEndNumber.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudEndNumber.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudEndNumber.Name = "nudEndNumber"
        Me.nudEndNumber.Size = New System.Drawing.Size(88, 23)
        Me.nudEndNumber.TabIndex = 21
        Me.nudEndNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudEndNumber.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(208, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 23)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "~"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(288, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 24)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "(월 비용)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(288, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 24)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "(1회 비용)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigLockerAdd
        '
        Me.ClientSize = New System.Drawing.Size(448, 216)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigLockerAdd"
        Me.Text = "사물함 설정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEndNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents txtLockerName As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents nudEndNumber As NumericUpDown
    Friend WithEvents nudStartNumber As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLockerDeposit As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtLockerPrice As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class
