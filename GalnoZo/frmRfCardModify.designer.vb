<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRfCardModify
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
        Me.txtOldCard = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtNewCard = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCANCLE
        '
        Me.btnCancel.Location = New System.Drawing.Point(400, 152)
        '
        'btnOK
        '
        Me.btnOk.Location = New System.Drawing.Point(304, 152)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.txtOldCard)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtNewCard)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(480, 136)
        '
        'txtOldCard
        '
        Me.txtOldCard.BackColor = System.Drawing.Color.White
        Me.txtOldCard.ForeColor = System.Drawing.Color.Black
        Me.txtOldCard.Location = New System.Drawing.Point(136, 41)
        Me.txtOldCard.MaxLength = 100
        Me.txtOldCard.Name = "txtOldCard"
        Me.txtOldCard.ReadOnly = True
        Me.txtOldCard.SetBackColor = System.Drawing.Color.White
        Me.txtOldCard.SetBackColorChange = True
        Me.txtOldCard.SetEnterToTabTF = False
        Me.txtOldCard.SetForeColor = System.Drawing.Color.Black
        Me.txtOldCard.SetInputAutoComma = False
        Me.txtOldCard.SetInputDecimalPoint = False
        Me.txtOldCard.SetInputMinus = False
        Me.txtOldCard.SetInputNumber = False
        Me.txtOldCard.SetInputPlus = False
        Me.txtOldCard.Size = New System.Drawing.Size(200, 23)
        Me.txtOldCard.TabIndex = 2
        Me.txtOldCard.TabStop = False
        Me.txtOldCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOldCard.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "카드 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewCard
        '
        Me.txtNewCard.BackColor = System.Drawing.Color.White
        Me.txtNewCard.ForeColor = System.Drawing.Color.Black
        Me.txtNewCard.Location = New System.Drawing.Point(136, 73)
        Me.txtNewCard.MaxLength = 100
        Me.txtNewCard.Name = "txtNewCard"
        Me.txtNewCard.SetBackColor = System.Drawing.Color.White
        Me.txtNewCard.SetBackColorChange = True
        Me.txtNewCard.SetEnterToTabTF = False
        Me.txtNewCard.SetForeColor = System.Drawing.Color.Black
        Me.txtNewCard.SetInputAutoComma = False
        Me.txtNewCard.SetInputDecimalPoint = False
        Me.txtNewCard.SetInputMinus = False
        Me.txtNewCard.SetInputNumber = False
        Me.txtNewCard.SetInputPlus = False
        Me.txtNewCard.Size = New System.Drawing.Size(200, 23)
        Me.txtNewCard.TabIndex = 4
        Me.txtNewCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNewCard.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "변경할 카드"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "기존 카드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "등록할 카드를 리더기로 읽어주세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(136, 104)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(336, 24)
        Me.RcCommentLabel1.TabIndex = 6
        '
        'frmRfCardModify
        '
        Me.ClientSize = New System.Drawing.Size(496, 184)
        Me.DoubleBuffered = True
        Me.Name = "frmRfCardModify"
        Me.Text = "출입 카드 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtOldCard As RiverControl.RiverTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtNewCard As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
