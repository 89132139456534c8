<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivateMemoAdd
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
        Me.chkPushTF = New RiverControl.rcCheckBox()
        Me.chkImportantTF = New RiverControl.rcCheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMemoContents = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboMemoGroup = New RiverControl.RiverCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 416)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 416)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.cboMemoGroup)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.chkPushTF)
        Me.pnlMain.Controls.Add(Me.chkImportantTF)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtMemoContents)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 400)
        '
        'chkPushTF
        '
        Me.chkPushTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPushTF.Checked = False
        Me.chkPushTF.EventEnabled = True
        Me.chkPushTF.fnGetText = "내 스마트폰으로 푸시를 전송하여, 이 메모를 바로 클립보드로 복사합니다."
        Me.chkPushTF.Location = New System.Drawing.Point(120, 336)
        Me.chkPushTF.Name = "chkPushTF"
        Me.chkPushTF.Size = New System.Drawing.Size(440, 23)
        Me.chkPushTF.TabIndex = 8
        '
        'chkImportantTF
        '
        Me.chkImportantTF.BackColor = System.Drawing.Color.Transparent
        Me.chkImportantTF.Checked = False
        Me.chkImportantTF.EventEnabled = True
        Me.chkImportantTF.fnGetText = "중요 메모"
        Me.chkImportantTF.Location = New System.Drawing.Point(120, 304)
        Me.chkImportantTF.Name = "chkImportantTF"
        Me.chkImportantTF.Size = New System.Drawing.Size(150, 23)
        Me.chkImportantTF.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "푸시"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 304)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "중요 메모"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemoContents
        '
        Me.txtMemoContents.AcceptsReturn = True
        Me.txtMemoContents.BackColor = System.Drawing.Color.White
        Me.txtMemoContents.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemoContents.ForeColor = System.Drawing.Color.Black
        Me.txtMemoContents.Location = New System.Drawing.Point(120, 72)
        Me.txtMemoContents.MaxLength = 1000
        Me.txtMemoContents.Multiline = True
        Me.txtMemoContents.Name = "txtMemoContents"
        Me.txtMemoContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemoContents.SetBackColor = System.Drawing.Color.White
        Me.txtMemoContents.SetBackColorChange = True
        Me.txtMemoContents.SetEnterToTabTF = False
        Me.txtMemoContents.SetForeColor = System.Drawing.Color.Black
        Me.txtMemoContents.SetInputAutoComma = True
        Me.txtMemoContents.SetInputDecimalPoint = False
        Me.txtMemoContents.SetInputMinus = False
        Me.txtMemoContents.SetInputNumber = False
        Me.txtMemoContents.SetInputPlus = False
        Me.txtMemoContents.Size = New System.Drawing.Size(448, 216)
        Me.txtMemoContents.TabIndex = 4
        Me.txtMemoContents.TextDefault = ""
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
        Me.Label3.Text = "메모 내용"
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
        Me.Label14.Text = "메모 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemoGroup
        '
        Me.cboMemoGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemoGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemoGroup.fnSetDefaultTextColor = True
        Me.cboMemoGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemoGroup.ItemHeight = 17
        Me.cboMemoGroup.Location = New System.Drawing.Point(120, 40)
        Me.cboMemoGroup.Name = "cboMemoGroup"
        Me.cboMemoGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemoGroup.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "메모 분류"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "휴대전화로 작성하기 힘든 문장을 작성하여 활용할 수 있습니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 368)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel1.TabIndex = 10
        '
        'frmPrivateMemoAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 448)
        Me.DoubleBuffered = True
        Me.Name = "frmPrivateMemoAdd"
        Me.Text = "메모 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkPushTF As RiverControl.rcCheckBox
    Friend WithEvents chkImportantTF As RiverControl.rcCheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtMemoContents As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cboMemoGroup As RiverControl.RiverCombo
    Friend WithEvents Label2 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
