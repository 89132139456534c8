<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigDiscountAdd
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDiscountName = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rsDiscountType = New RiverControl.rcSwitch()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDiscountUnit = New System.Windows.Forms.Label()
        Me.txtDiscountPrice = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(352, 152)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(256, 152)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblDiscountUnit)
        Me.pnlMain.Controls.Add(Me.txtDiscountPrice)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.rsDiscountType)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtDiscountName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(432, 136)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(416, 23)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "할인 프로그램 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountName
        '
        Me.txtDiscountName.BackColor = System.Drawing.Color.White
        Me.txtDiscountName.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountName.Location = New System.Drawing.Point(120, 41)
        Me.txtDiscountName.MaxLength = 10
        Me.txtDiscountName.Name = "txtDiscountName"
        Me.txtDiscountName.SetBackColor = System.Drawing.Color.White
        Me.txtDiscountName.SetBackColorChange = True
        Me.txtDiscountName.SetEnterToTabTF = False
        Me.txtDiscountName.SetForeColor = System.Drawing.Color.Black
        Me.txtDiscountName.SetInputAutoComma = False
        Me.txtDiscountName.SetInputDecimalPoint = False
        Me.txtDiscountName.SetInputMinus = False
        Me.txtDiscountName.SetInputNumber = False
        Me.txtDiscountName.SetInputPlus = False
        Me.txtDiscountName.Size = New System.Drawing.Size(160, 23)
        Me.txtDiscountName.TabIndex = 31
        Me.txtDiscountName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "할인 구분"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rsDiscountType
        '
        Me.rsDiscountType.BackColor = System.Drawing.Color.Transparent
        Me.rsDiscountType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsDiscountType.Checked = True
        Me.rsDiscountType.fnChecked = True
        Me.rsDiscountType.fnSetOffText = "정률"
        Me.rsDiscountType.fnSetOnText = "정액"
        Me.rsDiscountType.Location = New System.Drawing.Point(120, 72)
        Me.rsDiscountType.Name = "rsDiscountType"
        Me.rsDiscountType.Size = New System.Drawing.Size(160, 24)
        Me.rsDiscountType.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "할인 방법"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscountUnit
        '
        Me.lblDiscountUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblDiscountUnit.ForeColor = System.Drawing.Color.DimGray
        Me.lblDiscountUnit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiscountUnit.Location = New System.Drawing.Point(288, 104)
        Me.lblDiscountUnit.Name = "lblDiscountUnit"
        Me.lblDiscountUnit.Size = New System.Drawing.Size(120, 24)
        Me.lblDiscountUnit.TabIndex = 41
        Me.lblDiscountUnit.Text = "(원)"
        Me.lblDiscountUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountPrice
        '
        Me.txtDiscountPrice.BackColor = System.Drawing.Color.White
        Me.txtDiscountPrice.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDiscountPrice.Location = New System.Drawing.Point(120, 105)
        Me.txtDiscountPrice.MaxLength = 20
        Me.txtDiscountPrice.Name = "txtDiscountPrice"
        Me.txtDiscountPrice.SetBackColor = System.Drawing.Color.White
        Me.txtDiscountPrice.SetBackColorChange = True
        Me.txtDiscountPrice.SetEnterToTabTF = False
        Me.txtDiscountPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtDiscountPrice.SetInputAutoComma = True
        Me.txtDiscountPrice.SetInputDecimalPoint = False
        Me.txtDiscountPrice.SetInputMinus = False
        Me.txtDiscountPrice.SetInputNumber = True
        Me.txtDiscountPrice.SetInputPlus = False
        Me.txtDiscountPrice.Size = New System.Drawing.Size(160, 23)
        Me.txtDiscountPrice.TabIndex = 40
        Me.txtDiscountPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscountPrice.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "할인 금액"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigDiscountAdd
        '
        Me.ClientSize = New System.Drawing.Size(448, 184)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigDiscountAdd"
        Me.Text = "할인 프로그램 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents txtDiscountName As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents rsDiscountType As RiverControl.rcSwitch
    Friend WithEvents Label4 As Label
    Friend WithEvents lblDiscountUnit As Label
    Friend WithEvents txtDiscountPrice As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
End Class
