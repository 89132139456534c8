<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBizLogAdd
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
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBizLogPlan = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpBizLogDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBizLogDesc = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnRead = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 504)
        Me.btnCancel.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 504)
        Me.btnOk.TabIndex = 2
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtBizLogPlan)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.dtpBizLogDate)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtBizLogDesc)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 488)
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.AcceptsReturn = True
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 424)
        Me.txtEtcMemo.MaxLength = 1000
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.SetEnterToTabTF = False
        Me.txtEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.SetInputAutoComma = True
        Me.txtEtcMemo.SetInputDecimalPoint = False
        Me.txtEtcMemo.SetInputMinus = False
        Me.txtEtcMemo.SetInputNumber = False
        Me.txtEtcMemo.SetInputPlus = False
        Me.txtEtcMemo.Size = New System.Drawing.Size(448, 56)
        Me.txtEtcMemo.TabIndex = 8
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 424)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "특이 사항"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBizLogPlan
        '
        Me.txtBizLogPlan.AcceptsReturn = True
        Me.txtBizLogPlan.BackColor = System.Drawing.Color.White
        Me.txtBizLogPlan.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBizLogPlan.ForeColor = System.Drawing.Color.Black
        Me.txtBizLogPlan.Location = New System.Drawing.Point(120, 312)
        Me.txtBizLogPlan.MaxLength = 1000
        Me.txtBizLogPlan.Multiline = True
        Me.txtBizLogPlan.Name = "txtBizLogPlan"
        Me.txtBizLogPlan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBizLogPlan.SetBackColor = System.Drawing.Color.White
        Me.txtBizLogPlan.SetBackColorChange = True
        Me.txtBizLogPlan.SetEnterToTabTF = False
        Me.txtBizLogPlan.SetForeColor = System.Drawing.Color.Black
        Me.txtBizLogPlan.SetInputAutoComma = True
        Me.txtBizLogPlan.SetInputDecimalPoint = False
        Me.txtBizLogPlan.SetInputMinus = False
        Me.txtBizLogPlan.SetInputNumber = False
        Me.txtBizLogPlan.SetInputPlus = False
        Me.txtBizLogPlan.Size = New System.Drawing.Size(448, 104)
        Me.txtBizLogPlan.TabIndex = 6
        Me.txtBizLogPlan.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "예정 사항"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpBizLogDate
        '
        Me.dtpBizLogDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpBizLogDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBizLogDate.Location = New System.Drawing.Point(120, 41)
        Me.dtpBizLogDate.Name = "dtpBizLogDate"
        Me.dtpBizLogDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpBizLogDate.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "일자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBizLogDesc
        '
        Me.txtBizLogDesc.AcceptsReturn = True
        Me.txtBizLogDesc.BackColor = System.Drawing.Color.White
        Me.txtBizLogDesc.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBizLogDesc.ForeColor = System.Drawing.Color.Black
        Me.txtBizLogDesc.Location = New System.Drawing.Point(120, 72)
        Me.txtBizLogDesc.MaxLength = 1000
        Me.txtBizLogDesc.Multiline = True
        Me.txtBizLogDesc.Name = "txtBizLogDesc"
        Me.txtBizLogDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBizLogDesc.SetBackColor = System.Drawing.Color.White
        Me.txtBizLogDesc.SetBackColorChange = True
        Me.txtBizLogDesc.SetEnterToTabTF = False
        Me.txtBizLogDesc.SetForeColor = System.Drawing.Color.Black
        Me.txtBizLogDesc.SetInputAutoComma = True
        Me.txtBizLogDesc.SetInputDecimalPoint = False
        Me.txtBizLogDesc.SetInputMinus = False
        Me.txtBizLogDesc.SetInputNumber = False
        Me.txtBizLogDesc.SetInputPlus = False
        Me.txtBizLogDesc.Size = New System.Drawing.Size(448, 232)
        Me.txtBizLogDesc.TabIndex = 4
        Me.txtBizLogDesc.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "업무 내용"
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
        Me.Label14.Text = "업무일지 작성"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRead
        '
        Me.btnRead.BackColor = System.Drawing.Color.White
        Me.btnRead.ForeColor = System.Drawing.Color.White
        Me.btnRead.Location = New System.Drawing.Point(304, 504)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FlatStyle
        Me.btnRead.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRead.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRead.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRead.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRead.SetImageXGap = 0
        Me.btnRead.SetImageYGap = 0
        Me.btnRead.SetLeftRounding = True
        Me.btnRead.SetOnOff = True
        Me.btnRead.SetRightRounding = True
        Me.btnRead.SetSubTextMode = False
        Me.btnRead.SetXGap = 0
        Me.btnRead.SetYGap = 0
        Me.btnRead.Size = New System.Drawing.Size(88, 24)
        Me.btnRead.TabIndex = 1
        Me.btnRead.Text = "읽음"
        Me.btnRead.UseVisualStyleBackColor = False
        '
        'frmBizLogAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 536)
        Me.Controls.Add(Me.btnRead)
        Me.DoubleBuffered = True
        Me.Name = "frmBizLogAdd"
        Me.Text = "업무일지 작성"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnRead, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBizLogPlan As RiverControl.RiverTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBizLogDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBizLogDesc As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnRead As RiverControl.RiverButton
End Class
