Imports RiverControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanAdd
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
        Me.chkShareTF = New RiverControl.rcCheckBox()
        Me.chkImportantTF = New RiverControl.rcCheckBox()
        Me.chkDayAllTF = New RiverControl.rcCheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPlanMemo = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPlanTitle = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpPlanTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpPlanDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkCompleteTF = New RiverControl.rcCheckBox()
        Me.txtPlanTextLength = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(456, 440)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(360, 440)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtPlanTextLength)
        Me.pnlMain.Controls.Add(Me.chkCompleteTF)
        Me.pnlMain.Controls.Add(Me.chkShareTF)
        Me.pnlMain.Controls.Add(Me.chkImportantTF)
        Me.pnlMain.Controls.Add(Me.chkDayAllTF)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtPlanMemo)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtPlanTitle)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.dtpPlanTime)
        Me.pnlMain.Controls.Add(Me.dtpPlanDate)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(536, 424)
        '
        'chkShareTF
        '
        Me.chkShareTF.BackColor = System.Drawing.Color.Transparent
        Me.chkShareTF.Checked = True
        Me.chkShareTF.EventEnabled = True
        Me.chkShareTF.fnGetText = "다른 계정과 일정 공유함"
        Me.chkShareTF.Location = New System.Drawing.Point(120, 392)
        Me.chkShareTF.Name = "chkShareTF"
        Me.chkShareTF.Size = New System.Drawing.Size(208, 23)
        Me.chkShareTF.TabIndex = 14
        '
        'chkImportantTF
        '
        Me.chkImportantTF.BackColor = System.Drawing.Color.Transparent
        Me.chkImportantTF.Checked = False
        Me.chkImportantTF.EventEnabled = True
        Me.chkImportantTF.fnGetText = "중요 일정"
        Me.chkImportantTF.Location = New System.Drawing.Point(120, 328)
        Me.chkImportantTF.Name = "chkImportantTF"
        Me.chkImportantTF.Size = New System.Drawing.Size(104, 23)
        Me.chkImportantTF.TabIndex = 11
        '
        'chkDayAllTF
        '
        Me.chkDayAllTF.BackColor = System.Drawing.Color.Transparent
        Me.chkDayAllTF.Checked = True
        Me.chkDayAllTF.EventEnabled = True
        Me.chkDayAllTF.fnGetText = "하루 종일"
        Me.chkDayAllTF.Location = New System.Drawing.Point(264, 72)
        Me.chkDayAllTF.Name = "chkDayAllTF"
        Me.chkDayAllTF.Size = New System.Drawing.Size(150, 23)
        Me.chkDayAllTF.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "시간"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "옵션"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 392)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "공유"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanMemo
        '
        Me.txtPlanMemo.AcceptsReturn = True
        Me.txtPlanMemo.BackColor = System.Drawing.Color.White
        Me.txtPlanMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPlanMemo.ForeColor = System.Drawing.Color.Black
        Me.txtPlanMemo.Location = New System.Drawing.Point(120, 137)
        Me.txtPlanMemo.MaxLength = 200
        Me.txtPlanMemo.Multiline = True
        Me.txtPlanMemo.Name = "txtPlanMemo"
        Me.txtPlanMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPlanMemo.SetBackColor = System.Drawing.Color.White
        Me.txtPlanMemo.SetBackColorChange = True
        Me.txtPlanMemo.SetEnterToTabTF = False
        Me.txtPlanMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtPlanMemo.SetInputAutoComma = True
        Me.txtPlanMemo.SetInputDecimalPoint = False
        Me.txtPlanMemo.SetInputMinus = False
        Me.txtPlanMemo.SetInputNumber = False
        Me.txtPlanMemo.SetInputPlus = False
        Me.txtPlanMemo.Size = New System.Drawing.Size(408, 151)
        Me.txtPlanMemo.TabIndex = 9
        Me.txtPlanMemo.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "내용"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanTitle
        '
        Me.txtPlanTitle.BackColor = System.Drawing.Color.White
        Me.txtPlanTitle.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPlanTitle.ForeColor = System.Drawing.Color.Black
        Me.txtPlanTitle.Location = New System.Drawing.Point(120, 105)
        Me.txtPlanTitle.MaxLength = 40
        Me.txtPlanTitle.Name = "txtPlanTitle"
        Me.txtPlanTitle.SetBackColor = System.Drawing.Color.White
        Me.txtPlanTitle.SetBackColorChange = True
        Me.txtPlanTitle.SetEnterToTabTF = False
        Me.txtPlanTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtPlanTitle.SetInputAutoComma = True
        Me.txtPlanTitle.SetInputDecimalPoint = False
        Me.txtPlanTitle.SetInputMinus = False
        Me.txtPlanTitle.SetInputNumber = False
        Me.txtPlanTitle.SetInputPlus = False
        Me.txtPlanTitle.Size = New System.Drawing.Size(408, 23)
        Me.txtPlanTitle.TabIndex = 7
        Me.txtPlanTitle.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "제목"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPlanTime
        '
        Me.dtpPlanTime.CustomFormat = "tt hh시 mm분"
        Me.dtpPlanTime.Enabled = False
        Me.dtpPlanTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPlanTime.Location = New System.Drawing.Point(120, 73)
        Me.dtpPlanTime.Name = "dtpPlanTime"
        Me.dtpPlanTime.ShowUpDown = True
        Me.dtpPlanTime.Size = New System.Drawing.Size(136, 23)
        Me.dtpPlanTime.TabIndex = 4
        '
        'dtpPlanDate
        '
        Me.dtpPlanDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPlanDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPlanDate.Location = New System.Drawing.Point(120, 41)
        Me.dtpPlanDate.Name = "dtpPlanDate"
        Me.dtpPlanDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpPlanDate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "일자"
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
        Me.Label14.Size = New System.Drawing.Size(488, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "일정 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCompleteTF
        '
        Me.chkCompleteTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCompleteTF.Checked = False
        Me.chkCompleteTF.EventEnabled = True
        Me.chkCompleteTF.fnGetText = "완료"
        Me.chkCompleteTF.Location = New System.Drawing.Point(120, 360)
        Me.chkCompleteTF.Name = "chkCompleteTF"
        Me.chkCompleteTF.Size = New System.Drawing.Size(104, 24)
        Me.chkCompleteTF.TabIndex = 12
        '
        'txtPlanTextLength
        '
        Me.txtPlanTextLength.BackColor = System.Drawing.Color.Transparent
        Me.txtPlanTextLength.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPlanTextLength.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtPlanTextLength.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtPlanTextLength.Location = New System.Drawing.Point(288, 296)
        Me.txtPlanTextLength.Name = "txtPlanTextLength"
        Me.txtPlanTextLength.Size = New System.Drawing.Size(240, 24)
        Me.txtPlanTextLength.TabIndex = 15
        Me.txtPlanTextLength.Text = "0 / 2,000Bytes"
        Me.txtPlanTextLength.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmPlanAdd
        '
        Me.ClientSize = New System.Drawing.Size(552, 472)
        Me.DoubleBuffered = True
        Me.Name = "frmPlanAdd"
        Me.Text = "일정 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkShareTF As rcCheckBox
    Friend WithEvents chkImportantTF As rcCheckBox
    Friend WithEvents chkDayAllTF As rcCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPlanMemo As RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPlanTitle As RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents dtpPlanTime As DateTimePicker
    Friend WithEvents dtpPlanDate As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents chkCompleteTF As rcCheckBox
    Friend WithEvents txtPlanTextLength As Label
End Class
