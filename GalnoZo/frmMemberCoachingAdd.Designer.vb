<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberCoachingAdd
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
        Me.txtHealthPlan = New RiverControl.RiverTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboCoachDay = New RiverControl.RiverCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHealthIntensity = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCoachStep = New RiverControl.RiverTextBox()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 224)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 224)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.txtCoachStep)
        Me.pnlMain.Controls.Add(Me.txtHealthIntensity)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.cboCoachDay)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtHealthPlan)
        Me.pnlMain.Controls.Add(Me.Label33)
        Me.pnlMain.Size = New System.Drawing.Size(576, 208)
        '
        'txtHealthPlan
        '
        Me.txtHealthPlan.AcceptsReturn = True
        Me.txtHealthPlan.BackColor = System.Drawing.Color.White
        Me.txtHealthPlan.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHealthPlan.ForeColor = System.Drawing.Color.Black
        Me.txtHealthPlan.Location = New System.Drawing.Point(120, 104)
        Me.txtHealthPlan.MaxLength = 200
        Me.txtHealthPlan.Multiline = True
        Me.txtHealthPlan.Name = "txtHealthPlan"
        Me.txtHealthPlan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHealthPlan.SetBackColor = System.Drawing.Color.White
        Me.txtHealthPlan.SetBackColorChange = True
        Me.txtHealthPlan.SetEnterToTabTF = False
        Me.txtHealthPlan.SetForeColor = System.Drawing.Color.Black
        Me.txtHealthPlan.SetInputAutoComma = True
        Me.txtHealthPlan.SetInputDecimalPoint = False
        Me.txtHealthPlan.SetInputMinus = False
        Me.txtHealthPlan.SetInputNumber = False
        Me.txtHealthPlan.SetInputPlus = False
        Me.txtHealthPlan.Size = New System.Drawing.Size(448, 64)
        Me.txtHealthPlan.TabIndex = 7
        Me.txtHealthPlan.TextDefault = ""
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 24)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "운동 내용"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "일자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.Text = "코칭 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCoachDay
        '
        Me.cboCoachDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCoachDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCoachDay.fnSetDefaultTextColor = True
        Me.cboCoachDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCoachDay.FormattingEnabled = True
        Me.cboCoachDay.ItemHeight = 17
        Me.cboCoachDay.Location = New System.Drawing.Point(120, 41)
        Me.cboCoachDay.Name = "cboCoachDay"
        Me.cboCoachDay.Size = New System.Drawing.Size(72, 23)
        Me.cboCoachDay.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "운동 단계"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHealthIntensity
        '
        Me.txtHealthIntensity.BackColor = System.Drawing.Color.White
        Me.txtHealthIntensity.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHealthIntensity.ForeColor = System.Drawing.Color.Black
        Me.txtHealthIntensity.Location = New System.Drawing.Point(120, 177)
        Me.txtHealthIntensity.MaxLength = 50
        Me.txtHealthIntensity.Name = "txtHealthIntensity"
        Me.txtHealthIntensity.SetBackColor = System.Drawing.Color.White
        Me.txtHealthIntensity.SetBackColorChange = True
        Me.txtHealthIntensity.SetEnterToTabTF = False
        Me.txtHealthIntensity.SetForeColor = System.Drawing.Color.Black
        Me.txtHealthIntensity.SetInputAutoComma = True
        Me.txtHealthIntensity.SetInputDecimalPoint = False
        Me.txtHealthIntensity.SetInputMinus = False
        Me.txtHealthIntensity.SetInputNumber = False
        Me.txtHealthIntensity.SetInputPlus = False
        Me.txtHealthIntensity.Size = New System.Drawing.Size(448, 23)
        Me.txtHealthIntensity.TabIndex = 9
        Me.txtHealthIntensity.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "반복 횟수"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCoachStep
        '
        Me.txtCoachStep.BackColor = System.Drawing.Color.White
        Me.txtCoachStep.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCoachStep.ForeColor = System.Drawing.Color.Black
        Me.txtCoachStep.Location = New System.Drawing.Point(120, 73)
        Me.txtCoachStep.MaxLength = 50
        Me.txtCoachStep.Name = "txtCoachStep"
        Me.txtCoachStep.ReadOnly = True
        Me.txtCoachStep.SetBackColor = System.Drawing.Color.White
        Me.txtCoachStep.SetBackColorChange = True
        Me.txtCoachStep.SetEnterToTabTF = False
        Me.txtCoachStep.SetForeColor = System.Drawing.Color.Black
        Me.txtCoachStep.SetInputAutoComma = True
        Me.txtCoachStep.SetInputDecimalPoint = False
        Me.txtCoachStep.SetInputMinus = False
        Me.txtCoachStep.SetInputNumber = False
        Me.txtCoachStep.SetInputPlus = False
        Me.txtCoachStep.Size = New System.Drawing.Size(72, 23)
        Me.txtCoachStep.TabIndex = 11
        Me.txtCoachStep.TabStop = False
        Me.txtCoachStep.Text = "1단계"
        Me.txtCoachStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCoachStep.TextDefault = ""
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "매 출입시 다음 일자로 넘어갑니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(200, 40)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(368, 24)
        Me.RcCommentLabel1.TabIndex = 12
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "하루의 운동할 순서입니다."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(200, 72)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(368, 24)
        Me.RcCommentLabel2.TabIndex = 13
        '
        'frmMemberCoachingAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 256)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberCoachingAdd"
        Me.Text = "코칭 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtHealthPlan As RiverControl.RiverTextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cboCoachDay As RiverControl.RiverCombo
    Friend WithEvents txtHealthIntensity As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCoachStep As RiverControl.RiverTextBox
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
