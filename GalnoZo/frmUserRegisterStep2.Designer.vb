<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRegisterStep2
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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.cboUserDiv = New RiverControl.RiverCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboAddrIdx = New RiverControl.RiverCombo()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Location = New System.Drawing.Point(400, 176)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(304, 176)
        Me.btnOk.Text = "다음"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboAddrIdx)
        Me.pnlMain.Controls.Add(Me.Label26)
        Me.pnlMain.Controls.Add(Me.cboUserDiv)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtCompanyTitle)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(480, 160)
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
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "회사 정보를 입력해 주세요."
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
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회사 정보 입력"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "회사명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(120, 64)
        Me.txtCompanyTitle.MaxLength = 10
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(224, 23)
        Me.txtCompanyTitle.TabIndex = 3
        Me.txtCompanyTitle.TextDefault = ""
        '
        'cboUserDiv
        '
        Me.cboUserDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboUserDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserDiv.fnSetDefaultTextColor = True
        Me.cboUserDiv.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboUserDiv.ItemHeight = 19
        Me.cboUserDiv.Location = New System.Drawing.Point(120, 96)
        Me.cboUserDiv.Name = "cboUserDiv"
        Me.cboUserDiv.Size = New System.Drawing.Size(120, 25)
        Me.cboUserDiv.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "업종"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAddrIdx
        '
        Me.cboAddrIdx.BackColor = System.Drawing.SystemColors.Window
        Me.cboAddrIdx.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAddrIdx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddrIdx.fnSetDefaultTextColor = True
        Me.cboAddrIdx.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboAddrIdx.ItemHeight = 19
        Me.cboAddrIdx.Location = New System.Drawing.Point(120, 128)
        Me.cboAddrIdx.Name = "cboAddrIdx"
        Me.cboAddrIdx.Size = New System.Drawing.Size(120, 25)
        Me.cboAddrIdx.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 24)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "지역"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUserRegisterStep2
        '
        Me.ClientSize = New System.Drawing.Size(496, 208)
        Me.DoubleBuffered = True
        Me.Name = "frmUserRegisterStep2"
        Me.Text = "회사 정보 입력"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents cboUserDiv As RiverControl.RiverCombo
    Friend WithEvents Label1 As Label
    Friend WithEvents cboAddrIdx As RiverControl.RiverCombo
    Friend WithEvents Label26 As Label
End Class
