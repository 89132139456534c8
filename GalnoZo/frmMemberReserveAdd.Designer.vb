<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberReserveAdd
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
        Me.components = New System.ComponentModel.Container()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnDateNext = New RiverControl.RiverButton()
        Me.btnDatePrev = New RiverControl.RiverButton()
        Me.btnDateTommorrow = New RiverControl.RiverButton()
        Me.btnDateToday = New RiverControl.RiverButton()
        Me.dtpReserveDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lvReserveTime = New RiverControl.RiverLsitView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnReserveStatus5 = New RiverControl.RiverButton()
        Me.btnReserveStatus4 = New RiverControl.RiverButton()
        Me.btnReserveStatus2 = New RiverControl.RiverButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(584, 464)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(488, 464)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnReserveStatus5)
        Me.pnlMain.Controls.Add(Me.btnReserveStatus4)
        Me.pnlMain.Controls.Add(Me.btnReserveStatus2)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.lvReserveTime)
        Me.pnlMain.Controls.Add(Me.Label19)
        Me.pnlMain.Controls.Add(Me.btnDateNext)
        Me.pnlMain.Controls.Add(Me.btnDatePrev)
        Me.pnlMain.Controls.Add(Me.btnDateTommorrow)
        Me.pnlMain.Controls.Add(Me.btnDateToday)
        Me.pnlMain.Controls.Add(Me.dtpReserveDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(664, 448)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "예약 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDateNext
        '
        Me.btnDateNext.BackColor = System.Drawing.Color.White
        Me.btnDateNext.ForeColor = System.Drawing.Color.Black
        Me.btnDateNext.Image = My.Resources.Resources.arrow_right
        Me.btnDateNext.Location = New System.Drawing.Point(304, 72)
        Me.btnDateNext.Name = "btnDateNext"
        Me.btnDateNext.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Sub
        Me.btnDateNext.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDateNext.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDateNext.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDateNext.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDateNext.SetImageXGap = 0
        Me.btnDateNext.SetImageYGap = 0
        Me.btnDateNext.SetLeftRounding = True
        Me.btnDateNext.SetOnOff = True
        Me.btnDateNext.SetRightRounding = True
        Me.btnDateNext.SetSubTextMode = False
        Me.btnDateNext.SetXGap = 0
        Me.btnDateNext.SetYGap = 0
        Me.btnDateNext.Size = New System.Drawing.Size(32, 24)
        Me.btnDateNext.TabIndex = 8
        Me.btnDateNext.Text = " "
        Me.btnDateNext.UseVisualStyleBackColor = False
        '
        'btnDatePrev
        '
        Me.btnDatePrev.BackColor = System.Drawing.Color.White
        Me.btnDatePrev.ForeColor = System.Drawing.Color.Black
        Me.btnDatePrev.Image = My.Resources.Resources.arrow_left
        Me.btnDatePrev.Location = New System.Drawing.Point(264, 72)
        Me.btnDatePrev.Name = "btnDatePrev"
        Me.btnDatePrev.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Sub
        Me.btnDatePrev.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDatePrev.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDatePrev.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDatePrev.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDatePrev.SetImageXGap = 0
        Me.btnDatePrev.SetImageYGap = 0
        Me.btnDatePrev.SetLeftRounding = True
        Me.btnDatePrev.SetOnOff = True
        Me.btnDatePrev.SetRightRounding = True
        Me.btnDatePrev.SetSubTextMode = False
        Me.btnDatePrev.SetXGap = 0
        Me.btnDatePrev.SetYGap = 0
        Me.btnDatePrev.Size = New System.Drawing.Size(32, 24)
        Me.btnDatePrev.TabIndex = 7
        Me.btnDatePrev.Text = " "
        Me.btnDatePrev.UseVisualStyleBackColor = False
        '
        'btnDateTommorrow
        '
        Me.btnDateTommorrow.BackColor = System.Drawing.Color.White
        Me.btnDateTommorrow.ForeColor = System.Drawing.Color.Black
        Me.btnDateTommorrow.Location = New System.Drawing.Point(400, 72)
        Me.btnDateTommorrow.Name = "btnDateTommorrow"
        Me.btnDateTommorrow.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Sub
        Me.btnDateTommorrow.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDateTommorrow.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDateTommorrow.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDateTommorrow.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDateTommorrow.SetImageXGap = 0
        Me.btnDateTommorrow.SetImageYGap = 0
        Me.btnDateTommorrow.SetLeftRounding = True
        Me.btnDateTommorrow.SetOnOff = True
        Me.btnDateTommorrow.SetRightRounding = True
        Me.btnDateTommorrow.SetSubTextMode = False
        Me.btnDateTommorrow.SetXGap = 0
        Me.btnDateTommorrow.SetYGap = 0
        Me.btnDateTommorrow.Size = New System.Drawing.Size(48, 24)
        Me.btnDateTommorrow.TabIndex = 10
        Me.btnDateTommorrow.Text = "내일"
        Me.btnDateTommorrow.UseVisualStyleBackColor = False
        '
        'btnDateToday
        '
        Me.btnDateToday.BackColor = System.Drawing.Color.White
        Me.btnDateToday.ForeColor = System.Drawing.Color.Black
        Me.btnDateToday.Location = New System.Drawing.Point(344, 72)
        Me.btnDateToday.Name = "btnDateToday"
        Me.btnDateToday.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Sub
        Me.btnDateToday.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDateToday.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDateToday.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDateToday.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDateToday.SetImageXGap = 0
        Me.btnDateToday.SetImageYGap = 0
        Me.btnDateToday.SetLeftRounding = True
        Me.btnDateToday.SetOnOff = True
        Me.btnDateToday.SetRightRounding = True
        Me.btnDateToday.SetSubTextMode = False
        Me.btnDateToday.SetXGap = 0
        Me.btnDateToday.SetYGap = 0
        Me.btnDateToday.Size = New System.Drawing.Size(48, 24)
        Me.btnDateToday.TabIndex = 9
        Me.btnDateToday.Text = "오늘"
        Me.btnDateToday.UseVisualStyleBackColor = False
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.CustomFormat = "yyyy-MM-dd (ddd)"
        Me.dtpReserveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveDate.Location = New System.Drawing.Point(120, 73)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpReserveDate.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "예약 일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(8, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 24)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "시간"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvReserveTime
        '
        Me.lvReserveTime.AllowColumnReorder = True
        Me.lvReserveTime.AutoNoResult = False
        Me.lvReserveTime.AutoSort = True
        Me.lvReserveTime.AutoSortEndUpdate = True
        Me.lvReserveTime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader10})
        Me.lvReserveTime.fnSetColumnSizeSaveTF = True
        Me.lvReserveTime.FullRowSelect = True
        Me.lvReserveTime.GridLines = True
        Me.lvReserveTime.HideSelection = False
        Me.lvReserveTime.Location = New System.Drawing.Point(120, 104)
        Me.lvReserveTime.MultiSelect = False
        Me.lvReserveTime.Name = "lvReserveTime"
        Me.lvReserveTime.Size = New System.Drawing.Size(536, 224)
        Me.lvReserveTime.TabIndex = 12
        Me.lvReserveTime.UseCompatibleStateImageBehavior = False
        Me.lvReserveTime.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "예약시간"
        Me.ColumnHeader2.Width = 140
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "호실"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "코치"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "인원"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "제한"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "상태"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.AcceptsReturn = True
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 336)
        Me.txtEtcMemo.MaxLength = 500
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
        Me.txtEtcMemo.Size = New System.Drawing.Size(536, 104)
        Me.txtEtcMemo.TabIndex = 14
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 336)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "기타 메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReserveStatus5
        '
        Me.btnReserveStatus5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReserveStatus5.ForeColor = System.Drawing.Color.Black
        Me.btnReserveStatus5.Location = New System.Drawing.Point(344, 40)
        Me.btnReserveStatus5.Name = "btnReserveStatus5"
        Me.btnReserveStatus5.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Main
        Me.btnReserveStatus5.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReserveStatus5.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReserveStatus5.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReserveStatus5.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReserveStatus5.SetImageXGap = 0
        Me.btnReserveStatus5.SetImageYGap = 0
        Me.btnReserveStatus5.SetLeftRounding = True
        Me.btnReserveStatus5.SetOnOff = False
        Me.btnReserveStatus5.SetRightRounding = False
        Me.btnReserveStatus5.SetSubTextMode = False
        Me.btnReserveStatus5.SetXGap = 0
        Me.btnReserveStatus5.SetYGap = 0
        Me.btnReserveStatus5.Size = New System.Drawing.Size(104, 24)
        Me.btnReserveStatus5.TabIndex = 50
        Me.btnReserveStatus5.Text = "부도"
        Me.btnReserveStatus5.UseVisualStyleBackColor = True
        '
        'btnReserveStatus4
        '
        Me.btnReserveStatus4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReserveStatus4.ForeColor = System.Drawing.Color.Black
        Me.btnReserveStatus4.Location = New System.Drawing.Point(232, 40)
        Me.btnReserveStatus4.Name = "btnReserveStatus4"
        Me.btnReserveStatus4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Main
        Me.btnReserveStatus4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReserveStatus4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReserveStatus4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReserveStatus4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReserveStatus4.SetImageXGap = 0
        Me.btnReserveStatus4.SetImageYGap = 0
        Me.btnReserveStatus4.SetLeftRounding = True
        Me.btnReserveStatus4.SetOnOff = False
        Me.btnReserveStatus4.SetRightRounding = False
        Me.btnReserveStatus4.SetSubTextMode = False
        Me.btnReserveStatus4.SetXGap = 0
        Me.btnReserveStatus4.SetYGap = 0
        Me.btnReserveStatus4.Size = New System.Drawing.Size(104, 24)
        Me.btnReserveStatus4.TabIndex = 49
        Me.btnReserveStatus4.Text = "취소"
        Me.btnReserveStatus4.UseVisualStyleBackColor = True
        '
        'btnReserveStatus2
        '
        Me.btnReserveStatus2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReserveStatus2.ForeColor = System.Drawing.Color.Black
        Me.btnReserveStatus2.Location = New System.Drawing.Point(120, 40)
        Me.btnReserveStatus2.Name = "btnReserveStatus2"
        Me.btnReserveStatus2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Main
        Me.btnReserveStatus2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReserveStatus2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReserveStatus2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReserveStatus2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReserveStatus2.SetImageXGap = 0
        Me.btnReserveStatus2.SetImageYGap = 0
        Me.btnReserveStatus2.SetLeftRounding = True
        Me.btnReserveStatus2.SetOnOff = True
        Me.btnReserveStatus2.SetRightRounding = False
        Me.btnReserveStatus2.SetSubTextMode = False
        Me.btnReserveStatus2.SetXGap = 0
        Me.btnReserveStatus2.SetYGap = 0
        Me.btnReserveStatus2.Size = New System.Drawing.Size(104, 24)
        Me.btnReserveStatus2.TabIndex = 48
        Me.btnReserveStatus2.Text = "예약"
        Me.btnReserveStatus2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "예약 상태"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberReserveAdd
        '
        Me.ClientSize = New System.Drawing.Size(680, 496)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberReserveAdd"
        Me.Text = "예약 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents btnDateNext As RiverControl.RiverButton
    Friend WithEvents btnDatePrev As RiverControl.RiverButton
    Friend WithEvents btnDateTommorrow As RiverControl.RiverButton
    Friend WithEvents btnDateToday As RiverControl.RiverButton
    Friend WithEvents dtpReserveDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lvReserveTime As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents btnReserveStatus5 As RiverControl.RiverButton
    Friend WithEvents btnReserveStatus4 As RiverControl.RiverButton
    Friend WithEvents btnReserveStatus2 As RiverControl.RiverButton
    Friend WithEvents Label9 As Label
End Class
