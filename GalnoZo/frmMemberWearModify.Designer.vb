<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberWearModify
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtWearPrice As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cboWear As RiverControl.RiverCombo
    Friend WithEvents Label6 As Label
    Friend WithEvents txtWearDeposit As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label

    '필수 구성 요소입니다.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label14 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents Label4 As Label

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'vb.net 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtWearPrice = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboWear = New RiverControl.RiverCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtWearDeposit = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(328, 184)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(232, 184)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtWearPrice)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.cboWear)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtWearDeposit)
        Me.pnlMain.Size = New System.Drawing.Size(408, 168)
        '
        'txtWearPrice
        '
        Me.txtWearPrice.BackColor = System.Drawing.Color.White
        Me.txtWearPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWearPrice.ForeColor = System.Drawing.Color.Black
        Me.txtWearPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWearPrice.Location = New System.Drawing.Point(120, 73)
        Me.txtWearPrice.MaxLength = 10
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
        Me.txtWearPrice.Size = New System.Drawing.Size(128, 23)
        Me.txtWearPrice.TabIndex = 8
        Me.txtWearPrice.Text = "0"
        Me.txtWearPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWearPrice.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "이용료"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWear
        '
        Me.cboWear.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboWear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWear.fnSetDefaultTextColor = True
        Me.cboWear.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboWear.ItemHeight = 17
        Me.cboWear.Location = New System.Drawing.Point(120, 41)
        Me.cboWear.Name = "cboWear"
        Me.cboWear.Size = New System.Drawing.Size(128, 23)
        Me.cboWear.TabIndex = 2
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
        Me.Label6.Text = "운동복 구분"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWearDeposit
        '
        Me.txtWearDeposit.BackColor = System.Drawing.Color.White
        Me.txtWearDeposit.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWearDeposit.ForeColor = System.Drawing.Color.Black
        Me.txtWearDeposit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWearDeposit.Location = New System.Drawing.Point(120, 105)
        Me.txtWearDeposit.MaxLength = 10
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
        Me.txtWearDeposit.Size = New System.Drawing.Size(128, 23)
        Me.txtWearDeposit.TabIndex = 10
        Me.txtWearDeposit.Text = "0"
        Me.txtWearDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWearDeposit.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "보증금"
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
        Me.Label14.Size = New System.Drawing.Size(328, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "운동복 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "이용 기간"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpStartDate.Enabled = False
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(120, 137)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpStartDate.TabIndex = 4
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(272, 137)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpEndDate.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(248, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "~"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMemberWearModify
        '
        Me.ClientSize = New System.Drawing.Size(424, 216)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberWearModify"
        Me.Text = "운동복 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
