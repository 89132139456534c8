<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCatalogAppBackImgAdd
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnBankImgFileName = New RiverControl.RiverButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBackImgFileName = New RiverControl.RiverTextBox()
        Me.txtBackImgName = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 280)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 280)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel3)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.btnBankImgFileName)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.txtBackImgFileName)
        Me.pnlMain.Controls.Add(Me.txtBackImgName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtMessage)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 264)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "jpg 파일|*.jpg"
        Me.OpenFileDialog1.Title = "파일 선택"
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 308)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(592, 4)
        Me.ProgressBar.TabIndex = 5
        Me.ProgressBar.Value = 40
        Me.ProgressBar.Visible = False
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "등록 후 앱에서 표시되는 이미지를 확인 후 최적의 비율로 등록하여 주세요."
        Me.RcCommentLabel3.Location = New System.Drawing.Point(120, 160)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel3.TabIndex = 32
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "600px × 900px 이상의 세로 이미지를 선택하여 주세요."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(120, 128)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel2.TabIndex = 31
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "해제하면 삭제하지 않아도, 목록에 표시하지 않습니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 232)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel1.TabIndex = 35
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 201)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(128, 23)
        Me.chkUseTF.TabIndex = 34
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "사용"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBankImgFileName
        '
        Me.btnBankImgFileName.BackColor = System.Drawing.Color.White
        Me.btnBankImgFileName.ForeColor = System.Drawing.Color.Black
        Me.btnBankImgFileName.Location = New System.Drawing.Point(472, 96)
        Me.btnBankImgFileName.Name = "btnBankImgFileName"
        Me.btnBankImgFileName.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.adornblueline
        Me.btnBankImgFileName.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankImgFileName.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankImgFileName.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankImgFileName.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankImgFileName.SetImageXGap = 0
        Me.btnBankImgFileName.SetImageYGap = 0
        Me.btnBankImgFileName.SetLeftRounding = True
        Me.btnBankImgFileName.SetOnOff = True
        Me.btnBankImgFileName.SetRightRounding = True
        Me.btnBankImgFileName.SetSubTextMode = False
        Me.btnBankImgFileName.SetXGap = 0
        Me.btnBankImgFileName.SetYGap = 0
        Me.btnBankImgFileName.Size = New System.Drawing.Size(96, 24)
        Me.btnBankImgFileName.TabIndex = 30
        Me.btnBankImgFileName.Text = "불러오기"
        Me.btnBankImgFileName.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "배경 이미지"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBackImgFileName
        '
        Me.txtBackImgFileName.BackColor = System.Drawing.Color.White
        Me.txtBackImgFileName.ForeColor = System.Drawing.Color.Black
        Me.txtBackImgFileName.Location = New System.Drawing.Point(120, 96)
        Me.txtBackImgFileName.MaxLength = 40
        Me.txtBackImgFileName.Name = "txtBackImgFileName"
        Me.txtBackImgFileName.ReadOnly = True
        Me.txtBackImgFileName.SetBackColor = System.Drawing.Color.White
        Me.txtBackImgFileName.SetBackColorChange = True
        Me.txtBackImgFileName.SetEnterToTabTF = False
        Me.txtBackImgFileName.SetForeColor = System.Drawing.Color.Black
        Me.txtBackImgFileName.SetInputAutoComma = False
        Me.txtBackImgFileName.SetInputDecimalPoint = False
        Me.txtBackImgFileName.SetInputMinus = False
        Me.txtBackImgFileName.SetInputNumber = False
        Me.txtBackImgFileName.SetInputPlus = False
        Me.txtBackImgFileName.Size = New System.Drawing.Size(344, 23)
        Me.txtBackImgFileName.TabIndex = 29
        Me.txtBackImgFileName.TextDefault = ""
        '
        'txtBackImgName
        '
        Me.txtBackImgName.BackColor = System.Drawing.Color.White
        Me.txtBackImgName.ForeColor = System.Drawing.Color.Black
        Me.txtBackImgName.Location = New System.Drawing.Point(120, 64)
        Me.txtBackImgName.MaxLength = 40
        Me.txtBackImgName.Name = "txtBackImgName"
        Me.txtBackImgName.SetBackColor = System.Drawing.Color.White
        Me.txtBackImgName.SetBackColorChange = True
        Me.txtBackImgName.SetEnterToTabTF = False
        Me.txtBackImgName.SetForeColor = System.Drawing.Color.Black
        Me.txtBackImgName.SetInputAutoComma = False
        Me.txtBackImgName.SetInputDecimalPoint = False
        Me.txtBackImgName.SetInputMinus = False
        Me.txtBackImgName.SetInputNumber = False
        Me.txtBackImgName.SetInputPlus = False
        Me.txtBackImgName.Size = New System.Drawing.Size(344, 23)
        Me.txtBackImgName.TabIndex = 27
        Me.txtBackImgName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "배경 제목"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Transparent
        Me.txtMessage.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMessage.ForeColor = System.Drawing.Color.DimGray
        Me.txtMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMessage.Location = New System.Drawing.Point(8, 32)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(456, 24)
        Me.txtMessage.TabIndex = 25
        Me.txtMessage.Text = "GalnoZo카다로그 앱의 대기화면에 표시할 배경 이미지를 등록합니다."
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(456, 23)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "배경 화면 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigCatalogAppBackImgAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 312)
        Me.Controls.Add(Me.ProgressBar)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigCatalogAppBackImgAdd"
        Me.Text = "배경 화면 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.ProgressBar, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents RcCommentLabel3 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents btnBankImgFileName As RiverControl.RiverButton
    Friend WithEvents Label13 As Label
    Friend WithEvents txtBackImgFileName As RiverControl.RiverTextBox
    Friend WithEvents txtBackImgName As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMessage As Label
    Friend WithEvents Label14 As Label
End Class
