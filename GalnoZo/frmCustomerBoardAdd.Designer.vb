<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerBoardAdd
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
        Me.cboBoardCategory = New RiverControl.RiverCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnFileOpen = New RiverControl.RiverButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBoardImageFile = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBoardTitle = New RiverControl.RiverTextBox()
        Me.txtBoardContents = New RiverControl.RiverTextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pgbUpload = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserNickName = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserMobile = New RiverControl.RiverTextBox()
        Me.chkLockTF = New RiverControl.rcSwitch()
        Me.pnlBoardNotify = New RiverControl.RiverPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnBoardNotify = New RiverControl.RiverButton()
        Me.txtBoardNotify = New RiverControl.RiverTextBox()
        Me.lblBoardCategory = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoardNotify.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(504, 504)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(408, 504)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblBoardCategory)
        Me.pnlMain.Controls.Add(Me.chkLockTF)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserMobile)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserNickName)
        Me.pnlMain.Controls.Add(Me.cboBoardCategory)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.btnFileOpen)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtBoardImageFile)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtBoardTitle)
        Me.pnlMain.Controls.Add(Me.txtBoardContents)
        Me.pnlMain.Size = New System.Drawing.Size(584, 488)
        '
        'cboBoardCategory
        '
        Me.cboBoardCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboBoardCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoardCategory.fnSetDefaultTextColor = True
        Me.cboBoardCategory.Font = New System.Drawing.Font("맑은 고딕", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboBoardCategory.ItemHeight = 17
        Me.cboBoardCategory.Location = New System.Drawing.Point(120, 41)
        Me.cboBoardCategory.Name = "cboBoardCategory"
        Me.cboBoardCategory.Size = New System.Drawing.Size(152, 23)
        Me.cboBoardCategory.TabIndex = 2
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
        Me.Label6.Text = "게시판"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFileOpen
        '
        Me.btnFileOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileOpen.ForeColor = System.Drawing.Color.Black
        Me.btnFileOpen.Location = New System.Drawing.Point(488, 456)
        Me.btnFileOpen.Name = "btnFileOpen"
        Me.btnFileOpen.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnFileOpen.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFileOpen.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFileOpen.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFileOpen.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFileOpen.SetImageXGap = 0
        Me.btnFileOpen.SetImageYGap = 0
        Me.btnFileOpen.SetLeftRounding = True
        Me.btnFileOpen.SetOnOff = True
        Me.btnFileOpen.SetRightRounding = True
        Me.btnFileOpen.SetSubTextMode = False
        Me.btnFileOpen.SetXGap = 0
        Me.btnFileOpen.SetYGap = 0
        Me.btnFileOpen.Size = New System.Drawing.Size(88, 24)
        Me.btnFileOpen.TabIndex = 13
        Me.btnFileOpen.Text = "사진 선택"
        Me.btnFileOpen.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(400, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "글 작성"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBoardImageFile
        '
        Me.txtBoardImageFile.BackColor = System.Drawing.Color.White
        Me.txtBoardImageFile.ForeColor = System.Drawing.Color.Black
        Me.txtBoardImageFile.Location = New System.Drawing.Point(120, 456)
        Me.txtBoardImageFile.MaxLength = 40
        Me.txtBoardImageFile.Name = "txtBoardImageFile"
        Me.txtBoardImageFile.ReadOnly = True
        Me.txtBoardImageFile.SetBackColor = System.Drawing.Color.White
        Me.txtBoardImageFile.SetBackColorChange = True
        Me.txtBoardImageFile.SetEnterToTabTF = False
        Me.txtBoardImageFile.SetForeColor = System.Drawing.Color.Black
        Me.txtBoardImageFile.SetInputAutoComma = False
        Me.txtBoardImageFile.SetInputDecimalPoint = False
        Me.txtBoardImageFile.SetInputMinus = False
        Me.txtBoardImageFile.SetInputNumber = False
        Me.txtBoardImageFile.SetInputPlus = False
        Me.txtBoardImageFile.Size = New System.Drawing.Size(360, 23)
        Me.txtBoardImageFile.TabIndex = 12
        Me.txtBoardImageFile.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 456)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "첨부 사진"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "제목"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBoardTitle
        '
        Me.txtBoardTitle.BackColor = System.Drawing.Color.White
        Me.txtBoardTitle.ForeColor = System.Drawing.Color.Black
        Me.txtBoardTitle.Location = New System.Drawing.Point(120, 136)
        Me.txtBoardTitle.MaxLength = 80
        Me.txtBoardTitle.Name = "txtBoardTitle"
        Me.txtBoardTitle.SetBackColor = System.Drawing.Color.White
        Me.txtBoardTitle.SetBackColorChange = True
        Me.txtBoardTitle.SetEnterToTabTF = False
        Me.txtBoardTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtBoardTitle.SetInputAutoComma = False
        Me.txtBoardTitle.SetInputDecimalPoint = False
        Me.txtBoardTitle.SetInputMinus = False
        Me.txtBoardTitle.SetInputNumber = False
        Me.txtBoardTitle.SetInputPlus = False
        Me.txtBoardTitle.Size = New System.Drawing.Size(320, 23)
        Me.txtBoardTitle.TabIndex = 8
        Me.txtBoardTitle.TextDefault = ""
        '
        'txtBoardContents
        '
        Me.txtBoardContents.AcceptsReturn = True
        Me.txtBoardContents.BackColor = System.Drawing.Color.White
        Me.txtBoardContents.ForeColor = System.Drawing.Color.Black
        Me.txtBoardContents.Location = New System.Drawing.Point(8, 168)
        Me.txtBoardContents.MaxLength = 2000
        Me.txtBoardContents.Multiline = True
        Me.txtBoardContents.Name = "txtBoardContents"
        Me.txtBoardContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBoardContents.SetBackColor = System.Drawing.Color.White
        Me.txtBoardContents.SetBackColorChange = True
        Me.txtBoardContents.SetEnterToTabTF = False
        Me.txtBoardContents.SetForeColor = System.Drawing.Color.Black
        Me.txtBoardContents.SetInputAutoComma = False
        Me.txtBoardContents.SetInputDecimalPoint = False
        Me.txtBoardContents.SetInputMinus = False
        Me.txtBoardContents.SetInputNumber = False
        Me.txtBoardContents.SetInputPlus = False
        Me.txtBoardContents.Size = New System.Drawing.Size(568, 280)
        Me.txtBoardContents.TabIndex = 10
        Me.txtBoardContents.TextDefault = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "이미지 파일|*.png;*.jpg;*.jpeg;*.gif"
        Me.OpenFileDialog1.Title = "이미지 선택"
        '
        'pgbUpload
        '
        Me.pgbUpload.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgbUpload.Location = New System.Drawing.Point(0, 532)
        Me.pgbUpload.Name = "pgbUpload"
        Me.pgbUpload.Size = New System.Drawing.Size(600, 4)
        Me.pgbUpload.TabIndex = 3
        Me.pgbUpload.Value = 40
        Me.pgbUpload.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "작성자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserNickName
        '
        Me.txtUserNickName.BackColor = System.Drawing.Color.White
        Me.txtUserNickName.ForeColor = System.Drawing.Color.Black
        Me.txtUserNickName.Location = New System.Drawing.Point(120, 72)
        Me.txtUserNickName.MaxLength = 40
        Me.txtUserNickName.Name = "txtUserNickName"
        Me.txtUserNickName.SetBackColor = System.Drawing.Color.White
        Me.txtUserNickName.SetBackColorChange = True
        Me.txtUserNickName.SetEnterToTabTF = False
        Me.txtUserNickName.SetForeColor = System.Drawing.Color.Black
        Me.txtUserNickName.SetInputAutoComma = False
        Me.txtUserNickName.SetInputDecimalPoint = False
        Me.txtUserNickName.SetInputMinus = False
        Me.txtUserNickName.SetInputNumber = False
        Me.txtUserNickName.SetInputPlus = False
        Me.txtUserNickName.Size = New System.Drawing.Size(152, 23)
        Me.txtUserNickName.TabIndex = 4
        Me.txtUserNickName.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "휴대폰"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.White
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 104)
        Me.txtUserMobile.MaxLength = 20
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobile.SetBackColorChange = True
        Me.txtUserMobile.SetEnterToTabTF = False
        Me.txtUserMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.SetInputAutoComma = False
        Me.txtUserMobile.SetInputDecimalPoint = False
        Me.txtUserMobile.SetInputMinus = False
        Me.txtUserMobile.SetInputNumber = True
        Me.txtUserMobile.SetInputPlus = False
        Me.txtUserMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobile.TabIndex = 6
        Me.txtUserMobile.TextDefault = ""
        '
        'chkLockTF
        '
        Me.chkLockTF.BackColor = System.Drawing.Color.Transparent
        Me.chkLockTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkLockTF.Checked = True
        Me.chkLockTF.fnChecked = True
        Me.chkLockTF.fnSetOffText = "비밀글"
        Me.chkLockTF.fnSetOnText = "공개"
        Me.chkLockTF.Location = New System.Drawing.Point(448, 136)
        Me.chkLockTF.Name = "chkLockTF"
        Me.chkLockTF.Size = New System.Drawing.Size(128, 24)
        Me.chkLockTF.TabIndex = 9
        '
        'pnlBoardNotify
        '
        Me.pnlBoardNotify.Controls.Add(Me.Label5)
        Me.pnlBoardNotify.Controls.Add(Me.btnBoardNotify)
        Me.pnlBoardNotify.Controls.Add(Me.txtBoardNotify)
        Me.pnlBoardNotify.fnSetGradientColor = System.Drawing.Color.LavenderBlush
        Me.pnlBoardNotify.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlBoardNotify.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlBoardNotify.Location = New System.Drawing.Point(48, 96)
        Me.pnlBoardNotify.Name = "pnlBoardNotify"
        Me.pnlBoardNotify.Size = New System.Drawing.Size(504, 352)
        Me.pnlBoardNotify.TabIndex = 4
        Me.pnlBoardNotify.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(400, 23)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "안내 사항"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBoardNotify
        '
        Me.btnBoardNotify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBoardNotify.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBoardNotify.ForeColor = System.Drawing.Color.Black
        Me.btnBoardNotify.Location = New System.Drawing.Point(188, 304)
        Me.btnBoardNotify.Name = "btnBoardNotify"
        Me.btnBoardNotify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBoardNotify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardNotify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardNotify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardNotify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardNotify.SetImageXGap = 0
        Me.btnBoardNotify.SetImageYGap = 0
        Me.btnBoardNotify.SetLeftRounding = True
        Me.btnBoardNotify.SetOnOff = True
        Me.btnBoardNotify.SetRightRounding = True
        Me.btnBoardNotify.SetSubTextMode = False
        Me.btnBoardNotify.SetXGap = 0
        Me.btnBoardNotify.SetYGap = 0
        Me.btnBoardNotify.Size = New System.Drawing.Size(128, 40)
        Me.btnBoardNotify.TabIndex = 14
        Me.btnBoardNotify.Text = "확인하였습니다"
        Me.btnBoardNotify.UseVisualStyleBackColor = True
        '
        'txtBoardNotify
        '
        Me.txtBoardNotify.AcceptsReturn = True
        Me.txtBoardNotify.BackColor = System.Drawing.Color.White
        Me.txtBoardNotify.ForeColor = System.Drawing.Color.Black
        Me.txtBoardNotify.Location = New System.Drawing.Point(8, 40)
        Me.txtBoardNotify.MaxLength = 2000
        Me.txtBoardNotify.Multiline = True
        Me.txtBoardNotify.Name = "txtBoardNotify"
        Me.txtBoardNotify.ReadOnly = True
        Me.txtBoardNotify.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBoardNotify.SetBackColor = System.Drawing.Color.White
        Me.txtBoardNotify.SetBackColorChange = True
        Me.txtBoardNotify.SetEnterToTabTF = False
        Me.txtBoardNotify.SetForeColor = System.Drawing.Color.Black
        Me.txtBoardNotify.SetInputAutoComma = False
        Me.txtBoardNotify.SetInputDecimalPoint = False
        Me.txtBoardNotify.SetInputMinus = False
        Me.txtBoardNotify.SetInputNumber = False
        Me.txtBoardNotify.SetInputPlus = False
        Me.txtBoardNotify.Size = New System.Drawing.Size(488, 256)
        Me.txtBoardNotify.TabIndex = 11
        Me.txtBoardNotify.TextDefault = ""
        '
        'lblBoardCategory
        '
        Me.lblBoardCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblBoardCategory.fnSetText = "게시판을 선택하여 주세요."
        Me.lblBoardCategory.Location = New System.Drawing.Point(280, 40)
        Me.lblBoardCategory.Name = "lblBoardCategory"
        Me.lblBoardCategory.Size = New System.Drawing.Size(296, 24)
        Me.lblBoardCategory.TabIndex = 17
        '
        'frmCustomerBoardAdd
        '
        Me.ClientSize = New System.Drawing.Size(600, 536)
        Me.Controls.Add(Me.pnlBoardNotify)
        Me.Controls.Add(Me.pgbUpload)
        Me.DoubleBuffered = True
        Me.Name = "frmCustomerBoardAdd"
        Me.Text = "글 작성"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pgbUpload, 0)
        Me.Controls.SetChildIndex(Me.pnlBoardNotify, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoardNotify.ResumeLayout(False)
        Me.pnlBoardNotify.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboBoardCategory As RiverControl.RiverCombo
    Friend WithEvents Label6 As Label
    Friend WithEvents btnFileOpen As RiverControl.RiverButton
    Friend WithEvents Label14 As Label
    Friend WithEvents txtBoardImageFile As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtBoardTitle As RiverControl.RiverTextBox
    Friend WithEvents txtBoardContents As RiverControl.RiverTextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents pgbUpload As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserNickName As RiverControl.RiverTextBox
    Friend WithEvents chkLockTF As RiverControl.rcSwitch
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserMobile As RiverControl.RiverTextBox
    Friend WithEvents pnlBoardNotify As RiverControl.RiverPanel
    Friend WithEvents Label5 As Label
    Friend WithEvents btnBoardNotify As RiverControl.RiverButton
    Friend WithEvents txtBoardNotify As RiverControl.RiverTextBox
    Friend WithEvents lblBoardCategory As RiverControl.rcCommentLabel
End Class
