<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigGroupAdd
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
        Me.txtGroupName = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.btnColorPicker = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(328, 168)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(232, 168)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RiverPanel1)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtGroupName)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(408, 152)
        '
        'txtGroupName
        '
        Me.txtGroupName.BackColor = System.Drawing.Color.White
        Me.txtGroupName.ForeColor = System.Drawing.Color.Black
        Me.txtGroupName.Location = New System.Drawing.Point(120, 41)
        Me.txtGroupName.MaxLength = 10
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.SetBackColor = System.Drawing.Color.White
        Me.txtGroupName.SetBackColorChange = True
        Me.txtGroupName.SetEnterToTabTF = False
        Me.txtGroupName.SetForeColor = System.Drawing.Color.Black
        Me.txtGroupName.SetInputAutoComma = False
        Me.txtGroupName.SetInputDecimalPoint = False
        Me.txtGroupName.SetInputMinus = False
        Me.txtGroupName.SetInputNumber = False
        Me.txtGroupName.SetInputPlus = False
        Me.txtGroupName.Size = New System.Drawing.Size(280, 23)
        Me.txtGroupName.TabIndex = 5
        Me.txtGroupName.TextDefault = ""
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
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "회원 그룹 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "그룹명"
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
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "배경 색상"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.Color = System.Drawing.Color.White
        Me.ColorDialog1.FullOpen = True
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.White
        Me.RiverPanel1.Controls.Add(Me.btnColorPicker)
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(120, 72)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(88, 24)
        Me.RiverPanel1.TabIndex = 7
        '
        'btnColorPicker
        '
        Me.btnColorPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColorPicker.Location = New System.Drawing.Point(1, 1)
        Me.btnColorPicker.Name = "btnColorPicker"
        Me.btnColorPicker.Size = New System.Drawing.Size(86, 22)
        Me.btnColorPicker.TabIndex = 8
        Me.btnColorPicker.Text = "변경"
        Me.btnColorPicker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmConfigGroupAdd
        '
        Me.ClientSize = New System.Drawing.Size(424, 200)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigGroupAdd"
        Me.Text = "그룹 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtGroupName As RiverControl.RiverTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents btnColorPicker As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
