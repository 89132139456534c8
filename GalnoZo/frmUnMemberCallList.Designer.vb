<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnMemberCallList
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
        Me.components = New System.ComponentModel.Container()
        Me.txtPhoneNumber = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RiverPanel7 = New RiverControl.RiverPanel()
        Me.lvMemberInfoCall = New RiverControl.RiverLsitView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.stMemberInfoCall = New RiverControl.rcStatusLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.dtpMemberCallDate = New RiverControl.rcDateTermSearch()
        Me.btnMemberCallPrint = New RiverControl.RiverButton()
        Me.btnMemberCallExcel = New RiverControl.RiverButton()
        Me.btnMemberCallModify = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(648, 568)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(552, 568)
        Me.btnOk.Text = "회원 등록"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtPhoneNumber)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(728, 72)
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtPhoneNumber.ForeColor = System.Drawing.Color.Black
        Me.txtPhoneNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPhoneNumber.Location = New System.Drawing.Point(120, 40)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(208, 24)
        Me.txtPhoneNumber.TabIndex = 5
        Me.txtPhoneNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "전화번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(448, 23)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "비회원 통화 목록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RiverPanel7
        '
        Me.RiverPanel7.Controls.Add(Me.lvMemberInfoCall)
        Me.RiverPanel7.Controls.Add(Me.stMemberInfoCall)
        Me.RiverPanel7.Controls.Add(Me.Panel10)
        Me.RiverPanel7.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel7.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel7.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel7.Location = New System.Drawing.Point(8, 88)
        Me.RiverPanel7.Name = "RiverPanel7"
        Me.RiverPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel7.Size = New System.Drawing.Size(728, 472)
        Me.RiverPanel7.TabIndex = 43
        '
        'lvMemberInfoCall
        '
        Me.lvMemberInfoCall.AllowColumnReorder = True
        Me.lvMemberInfoCall.AutoNoResult = False
        Me.lvMemberInfoCall.AutoSort = True
        Me.lvMemberInfoCall.AutoSortEndUpdate = True
        Me.lvMemberInfoCall.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoCall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader29, Me.ColumnHeader1, Me.ColumnHeader27})
        Me.lvMemberInfoCall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoCall.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoCall.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvMemberInfoCall.FullRowSelect = True
        Me.lvMemberInfoCall.GridLines = True
        Me.lvMemberInfoCall.HideSelection = False
        Me.lvMemberInfoCall.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoCall.MultiSelect = False
        Me.lvMemberInfoCall.Name = "lvMemberInfoCall"
        Me.lvMemberInfoCall.Size = New System.Drawing.Size(726, 407)
        Me.lvMemberInfoCall.TabIndex = 1
        Me.lvMemberInfoCall.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoCall.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "구분"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "통화일자"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "시간"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "통화 메모"
        Me.ColumnHeader29.Width = 300
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "통화 시간"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "기기"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 80
        '
        'stMemberInfoCall
        '
        Me.stMemberInfoCall.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoCall.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoCall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoCall.Location = New System.Drawing.Point(1, 448)
        Me.stMemberInfoCall.Name = "stMemberInfoCall"
        Me.stMemberInfoCall.Size = New System.Drawing.Size(726, 23)
        Me.stMemberInfoCall.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.dtpMemberCallDate)
        Me.Panel10.Controls.Add(Me.btnMemberCallPrint)
        Me.Panel10.Controls.Add(Me.btnMemberCallExcel)
        Me.Panel10.Controls.Add(Me.btnMemberCallModify)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(726, 40)
        Me.Panel10.TabIndex = 0
        '
        'dtpMemberCallDate
        '
        Me.dtpMemberCallDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberCallDate.fnSetFastDateView = True
        Me.dtpMemberCallDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Daily
        Me.dtpMemberCallDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberCallDate.Name = "dtpMemberCallDate"
        Me.dtpMemberCallDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpMemberCallDate.TabIndex = 0
        '
        'btnMemberCallPrint
        '
        Me.btnMemberCallPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallPrint.Image = My.Resources.Resources.printer
        Me.btnMemberCallPrint.Location = New System.Drawing.Point(686, 8)
        Me.btnMemberCallPrint.Name = "btnMemberCallPrint"
        Me.btnMemberCallPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Mac
        Me.btnMemberCallPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallPrint.SetImageXGap = 0
        Me.btnMemberCallPrint.SetImageYGap = 0
        Me.btnMemberCallPrint.SetLeftRounding = True
        Me.btnMemberCallPrint.SetOnOff = True
        Me.btnMemberCallPrint.SetRightRounding = True
        Me.btnMemberCallPrint.SetSubTextMode = False
        Me.btnMemberCallPrint.SetXGap = 0
        Me.btnMemberCallPrint.SetYGap = 0
        Me.btnMemberCallPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberCallPrint.TabIndex = 3
        Me.btnMemberCallPrint.Text = " "
        Me.btnMemberCallPrint.UseVisualStyleBackColor = False
        '
        'btnMemberCallExcel
        '
        Me.btnMemberCallExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallExcel.Image = My.Resources.Resources.excel
        Me.btnMemberCallExcel.Location = New System.Drawing.Point(646, 8)
        Me.btnMemberCallExcel.Name = "btnMemberCallExcel"
        Me.btnMemberCallExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Mac
        Me.btnMemberCallExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallExcel.SetImageXGap = 0
        Me.btnMemberCallExcel.SetImageYGap = 0
        Me.btnMemberCallExcel.SetLeftRounding = True
        Me.btnMemberCallExcel.SetOnOff = True
        Me.btnMemberCallExcel.SetRightRounding = True
        Me.btnMemberCallExcel.SetSubTextMode = False
        Me.btnMemberCallExcel.SetXGap = 0
        Me.btnMemberCallExcel.SetYGap = 0
        Me.btnMemberCallExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberCallExcel.TabIndex = 2
        Me.btnMemberCallExcel.Text = " "
        Me.btnMemberCallExcel.UseVisualStyleBackColor = False
        '
        'btnMemberCallModify
        '
        Me.btnMemberCallModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallModify.Location = New System.Drawing.Point(550, 8)
        Me.btnMemberCallModify.Name = "btnMemberCallModify"
        Me.btnMemberCallModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Mac
        Me.btnMemberCallModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallModify.SetImageXGap = 0
        Me.btnMemberCallModify.SetImageYGap = 0
        Me.btnMemberCallModify.SetLeftRounding = True
        Me.btnMemberCallModify.SetOnOff = True
        Me.btnMemberCallModify.SetRightRounding = True
        Me.btnMemberCallModify.SetSubTextMode = False
        Me.btnMemberCallModify.SetXGap = 0
        Me.btnMemberCallModify.SetYGap = 0
        Me.btnMemberCallModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCallModify.TabIndex = 1
        Me.btnMemberCallModify.Text = "수정"
        Me.btnMemberCallModify.UseVisualStyleBackColor = False
        '
        'frmUnMemberCallList
        '
        Me.ClientSize = New System.Drawing.Size(744, 600)
        Me.Controls.Add(Me.RiverPanel7)
        Me.DoubleBuffered = True
        Me.Name = "frmUnMemberCallList"
        Me.Text = "비회원 통화 목록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.RiverPanel7, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPhoneNumber As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RiverPanel7 As RiverControl.RiverPanel
    Friend WithEvents lvMemberInfoCall As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents stMemberInfoCall As RiverControl.rcStatusLabel
    Public WithEvents Panel10 As Panel
    Friend WithEvents dtpMemberCallDate As RiverControl.rcDateTermSearch
    Friend WithEvents btnMemberCallPrint As RiverControl.RiverButton
    Friend WithEvents btnMemberCallExcel As RiverControl.RiverButton
    Friend WithEvents btnMemberCallModify As RiverControl.RiverButton
End Class
