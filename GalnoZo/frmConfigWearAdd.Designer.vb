<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigWearAdd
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
        Me.txtWearPrice = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWearName = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWearDeposit = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlMain.Controls.Add(Me.txtWearDeposit)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtWearPrice)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtWearName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(432, 168)
        '
        'txtWearPrice
        '
        Me.txtWearPrice.BackColor = System.Drawing.Color.White
        Me.txtWearPrice.ForeColor = System.Drawing.Color.Black
        Me.txtWearPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWearPrice.Location = New System.Drawing.Point(120, 73)
        Me.txtWearPrice.MaxLength = 20
        Me.txtWearPrice.Name = "txtWearPrice"
        Me.txtWearPrice.SetBackColor = System.Drawing.Color.White
        Me.txtWearPrice.SetBackColorChange = True
        Me.txtWearPrice.SetEnterToTabTF = False
        Me.txtWearPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtWearPrice.SetInputAutoComma = True
        Me.txtWearPrice.SetInputDecimalPoint = False
        Me.txtWearPrice.SetInputMinus = False
        Me.txtWearPrice.SetInputNumber = True
        Me.txtWearPrice.SetInputPlus = False
        Me.txtWearPrice.Size = New System.Drawing.Size(160, 23)
        Me.txtWearPrice.TabIndex = 30
        Me.txtWearPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWearPrice.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "이용료"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWearName
        '
        Me.txtWearName.BackColor = System.Drawing.Color.White
        Me.txtWearName.ForeColor = System.Drawing.Color.Black
        Me.txtWearName.Location = New System.Drawing.Point(120, 41)
        Me.txtWearName.MaxLength = 10
        Me.txtWearName.Name = "txtWearName"
        Me.txtWearName.SetBackColor = System.Drawing.Color.White
        Me.txtWearName.SetBackColorChange = True
        Me.txtWearName.SetEnterToTabTF = False
        Me.txtWearName.SetForeColor = System.Drawing.Color.Black
        Me.txtWearName.SetInputAutoComma = False
        Me.txtWearName.SetInputDecimalPoint = False
        Me.txtWearName.SetInputMinus = False
        Me.txtWearName.SetInputNumber = False
        Me.txtWearName.SetInputPlus = False
        Me.txtWearName.Size = New System.Drawing.Size(160, 23)
        Me.txtWearName.TabIndex = 28
        Me.txtWearName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "운동복 이름"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "운동복 설정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(288, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 24)
        Me.Label5.TabIndex = 31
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
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "(1회 비용)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWearDeposit
        '
        Me.txtWearDeposit.BackColor = System.Drawing.Color.White
        Me.txtWearDeposit.ForeColor = System.Drawing.Color.Black
        Me.txtWearDeposit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWearDeposit.Location = New System.Drawing.Point(120, 105)
        Me.txtWearDeposit.MaxLength = 20
        Me.txtWearDeposit.Name = "txtWearDeposit"
        Me.txtWearDeposit.SetBackColor = System.Drawing.Color.White
        Me.txtWearDeposit.SetBackColorChange = True
        Me.txtWearDeposit.SetEnterToTabTF = False
        Me.txtWearDeposit.SetForeColor = System.Drawing.Color.Black
        Me.txtWearDeposit.SetInputAutoComma = True
        Me.txtWearDeposit.SetInputDecimalPoint = False
        Me.txtWearDeposit.SetInputMinus = False
        Me.txtWearDeposit.SetInputNumber = True
        Me.txtWearDeposit.SetInputPlus = False
        Me.txtWearDeposit.Size = New System.Drawing.Size(160, 23)
        Me.txtWearDeposit.TabIndex = 34
        Me.txtWearDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWearDeposit.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "보증금"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigWearAdd
        '
        Me.ClientSize = New System.Drawing.Size(448, 216)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigWearAdd"
        Me.Text = "운동복 설정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As Label
    Friend WithEvents txtWearPrice As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtWearName As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtWearDeposit As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
End Class
