<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoticeModify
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
        Me.dtpLimitDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNoticeText = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboFontSize = New RiverControl.RiverCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 344)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 344)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboFontSize)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.dtpLimitDate)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtNoticeText)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 328)
        '
        'dtpLimitDate
        '
        Me.dtpLimitDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpLimitDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLimitDate.Location = New System.Drawing.Point(120, 264)
        Me.dtpLimitDate.Name = "dtpLimitDate"
        Me.dtpLimitDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpLimitDate.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 263)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "표시 기한"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoticeText
        '
        Me.txtNoticeText.AcceptsReturn = True
        Me.txtNoticeText.BackColor = System.Drawing.Color.White
        Me.txtNoticeText.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeText.ForeColor = System.Drawing.Color.Black
        Me.txtNoticeText.Location = New System.Drawing.Point(120, 40)
        Me.txtNoticeText.MaxLength = 1000
        Me.txtNoticeText.Multiline = True
        Me.txtNoticeText.Name = "txtNoticeText"
        Me.txtNoticeText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoticeText.SetBackColor = System.Drawing.Color.White
        Me.txtNoticeText.SetBackColorChange = True
        Me.txtNoticeText.SetEnterToTabTF = False
        Me.txtNoticeText.SetForeColor = System.Drawing.Color.Black
        Me.txtNoticeText.SetInputAutoComma = True
        Me.txtNoticeText.SetInputDecimalPoint = False
        Me.txtNoticeText.SetInputMinus = False
        Me.txtNoticeText.SetInputNumber = False
        Me.txtNoticeText.SetInputPlus = False
        Me.txtNoticeText.Size = New System.Drawing.Size(448, 216)
        Me.txtNoticeText.TabIndex = 2
        Me.txtNoticeText.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "공지사항"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(520, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회사 공지사항"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFontSize
        '
        Me.cboFontSize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.fnSetDefaultTextColor = True
        Me.cboFontSize.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboFontSize.ItemHeight = 17
        Me.cboFontSize.Location = New System.Drawing.Point(120, 297)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(136, 23)
        Me.cboFontSize.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "글자 크기"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmNoticeModify
        '
        Me.ClientSize = New System.Drawing.Size(592, 376)
        Me.DoubleBuffered = True
        Me.Name = "frmNoticeModify"
        Me.Text = "회사 공지사항"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtpLimitDate As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNoticeText As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cboFontSize As RiverControl.RiverCombo
    Friend WithEvents Label2 As Label
End Class
