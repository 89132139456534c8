<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberInfo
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
        Me.pnlMainArea = New System.Windows.Forms.Panel()
        Me.UcMemberInfoDetail1 = New GalnoZo.ucMemberInfoDetail()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnMemberBodyAdd = New RiverControl.RiverButton()
        Me.btnDelayAdd = New RiverControl.RiverButton()
        Me.btnMemberRefund = New RiverControl.RiverButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlHidden = New RiverControl.RiverButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New RiverControl.RiverButton()
        Me.btnMemberAuth = New RiverControl.RiverButton()
        Me.btnSmsSend = New RiverControl.RiverButton()
        Me.btnMemberPointAdd = New RiverControl.RiverButton()
        Me.btnMemberAttend = New RiverControl.RiverButton()
        Me.btnMemberReserve = New RiverControl.RiverButton()
        Me.btnPaymentAdd = New RiverControl.RiverButton()
        Me.btnProgramAdd = New RiverControl.RiverButton()
        Me.lblLine1 = New System.Windows.Forms.Label()
        Me.btnMemberModify = New RiverControl.RiverButton()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMainArea.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(1057, 729)
        Me.btnCancel.Visible = False
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(961, 729)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Location = New System.Drawing.Point(696, 728)
        Me.pnlMain.Size = New System.Drawing.Size(112, 24)
        Me.pnlMain.Visible = False
        '
        'pnlMainArea
        '
        Me.pnlMainArea.Controls.Add(Me.UcMemberInfoDetail1)
        Me.pnlMainArea.Controls.Add(Me.pnlButtons)
        Me.pnlMainArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMainArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlMainArea.Name = "pnlMainArea"
        Me.pnlMainArea.Size = New System.Drawing.Size(1153, 761)
        Me.pnlMainArea.TabIndex = 9
        '
        'UcMemberInfoDetail1
        '
        Me.UcMemberInfoDetail1.BackColor = System.Drawing.Color.White
        Me.UcMemberInfoDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcMemberInfoDetail1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcMemberInfoDetail1.Location = New System.Drawing.Point(0, 40)
        Me.UcMemberInfoDetail1.Name = "UcMemberInfoDetail1"
        Me.UcMemberInfoDetail1.Size = New System.Drawing.Size(1153, 721)
        Me.UcMemberInfoDetail1.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.pnlButtons.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlButtons.Controls.Add(Me.btnMemberBodyAdd)
        Me.pnlButtons.Controls.Add(Me.btnDelayAdd)
        Me.pnlButtons.Controls.Add(Me.btnMemberRefund)
        Me.pnlButtons.Controls.Add(Me.Label3)
        Me.pnlButtons.Controls.Add(Me.pnlHidden)
        Me.pnlButtons.Controls.Add(Me.Label2)
        Me.pnlButtons.Controls.Add(Me.Label1)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnMemberAuth)
        Me.pnlButtons.Controls.Add(Me.btnSmsSend)
        Me.pnlButtons.Controls.Add(Me.btnMemberPointAdd)
        Me.pnlButtons.Controls.Add(Me.btnMemberAttend)
        Me.pnlButtons.Controls.Add(Me.btnMemberReserve)
        Me.pnlButtons.Controls.Add(Me.btnPaymentAdd)
        Me.pnlButtons.Controls.Add(Me.btnProgramAdd)
        Me.pnlButtons.Controls.Add(Me.lblLine1)
        Me.pnlButtons.Controls.Add(Me.btnMemberModify)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlButtons.Size = New System.Drawing.Size(1153, 40)
        Me.pnlButtons.TabIndex = 1
        '
        'btnMemberBodyAdd
        '
        Me.btnMemberBodyAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberBodyAdd.ForeColor = System.Drawing.Color.Black
        Me.btnMemberBodyAdd.Location = New System.Drawing.Point(616, 8)
        Me.btnMemberBodyAdd.Name = "btnMemberBodyAdd"
        Me.btnMemberBodyAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberBodyAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyAdd.SetFocusMark = True
        Me.btnMemberBodyAdd.SetImageXGap = 0
        Me.btnMemberBodyAdd.SetImageYGap = 0
        Me.btnMemberBodyAdd.SetLeftRounding = True
        Me.btnMemberBodyAdd.SetOnOff = True
        Me.btnMemberBodyAdd.SetRightRounding = True
        Me.btnMemberBodyAdd.SetSubTextMode = False
        Me.btnMemberBodyAdd.SetXGap = 0
        Me.btnMemberBodyAdd.SetYGap = 0
        Me.btnMemberBodyAdd.Size = New System.Drawing.Size(64, 25)
        Me.btnMemberBodyAdd.TabIndex = 20
        Me.btnMemberBodyAdd.Text = "체력"
        Me.btnMemberBodyAdd.UseVisualStyleBackColor = False
        '
        'btnDelayAdd
        '
        Me.btnDelayAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnDelayAdd.ForeColor = System.Drawing.Color.Black
        Me.btnDelayAdd.Location = New System.Drawing.Point(544, 8)
        Me.btnDelayAdd.Name = "btnDelayAdd"
        Me.btnDelayAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnDelayAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayAdd.SetFocusMark = True
        Me.btnDelayAdd.SetImageXGap = 0
        Me.btnDelayAdd.SetImageYGap = 0
        Me.btnDelayAdd.SetLeftRounding = True
        Me.btnDelayAdd.SetOnOff = True
        Me.btnDelayAdd.SetRightRounding = True
        Me.btnDelayAdd.SetSubTextMode = False
        Me.btnDelayAdd.SetXGap = 0
        Me.btnDelayAdd.SetYGap = 0
        Me.btnDelayAdd.Size = New System.Drawing.Size(64, 25)
        Me.btnDelayAdd.TabIndex = 19
        Me.btnDelayAdd.Text = "휴식"
        Me.btnDelayAdd.UseVisualStyleBackColor = False
        '
        'btnMemberRefund
        '
        Me.btnMemberRefund.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberRefund.ForeColor = System.Drawing.Color.Black
        Me.btnMemberRefund.Location = New System.Drawing.Point(472, 8)
        Me.btnMemberRefund.Name = "btnMemberRefund"
        Me.btnMemberRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberRefund.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberRefund.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberRefund.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberRefund.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberRefund.SetFocusMark = True
        Me.btnMemberRefund.SetImageXGap = 0
        Me.btnMemberRefund.SetImageYGap = 0
        Me.btnMemberRefund.SetLeftRounding = True
        Me.btnMemberRefund.SetOnOff = True
        Me.btnMemberRefund.SetRightRounding = True
        Me.btnMemberRefund.SetSubTextMode = False
        Me.btnMemberRefund.SetXGap = 0
        Me.btnMemberRefund.SetYGap = 0
        Me.btnMemberRefund.Size = New System.Drawing.Size(64, 25)
        Me.btnMemberRefund.TabIndex = 18
        Me.btnMemberRefund.Text = "환불"
        Me.btnMemberRefund.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(456, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Label3.Size = New System.Drawing.Size(1, 16)
        Me.Label3.TabIndex = 17
        '
        'pnlHidden
        '
        Me.pnlHidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.pnlHidden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.pnlHidden.ForeColor = System.Drawing.Color.Black
        Me.pnlHidden.Location = New System.Drawing.Point(968, 8)
        Me.pnlHidden.Name = "pnlHidden"
        Me.pnlHidden.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.pnlHidden.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.pnlHidden.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.pnlHidden.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlHidden.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.pnlHidden.SetFocusMark = True
        Me.pnlHidden.SetImageXGap = 0
        Me.pnlHidden.SetImageYGap = 0
        Me.pnlHidden.SetLeftRounding = True
        Me.pnlHidden.SetOnOff = True
        Me.pnlHidden.SetRightRounding = True
        Me.pnlHidden.SetSubTextMode = False
        Me.pnlHidden.SetXGap = 0
        Me.pnlHidden.SetYGap = 0
        Me.pnlHidden.Size = New System.Drawing.Size(72, 25)
        Me.pnlHidden.TabIndex = 14
        Me.pnlHidden.Text = "숨기기"
        Me.pnlHidden.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(952, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Label2.Size = New System.Drawing.Size(1, 16)
        Me.Label2.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(768, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Label1.Size = New System.Drawing.Size(1, 16)
        Me.Label1.TabIndex = 15
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(1048, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnClose.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnClose.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnClose.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnClose.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnClose.SetFocusMark = True
        Me.btnClose.SetImageXGap = 0
        Me.btnClose.SetImageYGap = 0
        Me.btnClose.SetLeftRounding = True
        Me.btnClose.SetOnOff = True
        Me.btnClose.SetRightRounding = True
        Me.btnClose.SetSubTextMode = False
        Me.btnClose.SetXGap = 0
        Me.btnClose.SetYGap = 0
        Me.btnClose.Size = New System.Drawing.Size(72, 25)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "창 닫기"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMemberAuth
        '
        Me.btnMemberAuth.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberAuth.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAuth.Location = New System.Drawing.Point(864, 8)
        Me.btnMemberAuth.Name = "btnMemberAuth"
        Me.btnMemberAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAuth.SetFocusMark = True
        Me.btnMemberAuth.SetImageXGap = 0
        Me.btnMemberAuth.SetImageYGap = 0
        Me.btnMemberAuth.SetLeftRounding = True
        Me.btnMemberAuth.SetOnOff = True
        Me.btnMemberAuth.SetRightRounding = True
        Me.btnMemberAuth.SetSubTextMode = False
        Me.btnMemberAuth.SetXGap = 0
        Me.btnMemberAuth.SetYGap = 0
        Me.btnMemberAuth.Size = New System.Drawing.Size(72, 25)
        Me.btnMemberAuth.TabIndex = 11
        Me.btnMemberAuth.Text = "회원인증"
        Me.btnMemberAuth.UseVisualStyleBackColor = False
        '
        'btnSmsSend
        '
        Me.btnSmsSend.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSmsSend.ForeColor = System.Drawing.Color.Black
        Me.btnSmsSend.Location = New System.Drawing.Point(784, 8)
        Me.btnSmsSend.Name = "btnSmsSend"
        Me.btnSmsSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnSmsSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsSend.SetFocusMark = True
        Me.btnSmsSend.SetImageXGap = 0
        Me.btnSmsSend.SetImageYGap = 0
        Me.btnSmsSend.SetLeftRounding = True
        Me.btnSmsSend.SetOnOff = True
        Me.btnSmsSend.SetRightRounding = True
        Me.btnSmsSend.SetSubTextMode = False
        Me.btnSmsSend.SetXGap = 0
        Me.btnSmsSend.SetYGap = 0
        Me.btnSmsSend.Size = New System.Drawing.Size(72, 25)
        Me.btnSmsSend.TabIndex = 10
        Me.btnSmsSend.Text = "메시지(M)"
        Me.btnSmsSend.UseVisualStyleBackColor = False
        '
        'btnMemberPointAdd
        '
        Me.btnMemberPointAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberPointAdd.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointAdd.Location = New System.Drawing.Point(688, 8)
        Me.btnMemberPointAdd.Name = "btnMemberPointAdd"
        Me.btnMemberPointAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberPointAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointAdd.SetFocusMark = True
        Me.btnMemberPointAdd.SetImageXGap = 0
        Me.btnMemberPointAdd.SetImageYGap = 0
        Me.btnMemberPointAdd.SetLeftRounding = True
        Me.btnMemberPointAdd.SetOnOff = True
        Me.btnMemberPointAdd.SetRightRounding = True
        Me.btnMemberPointAdd.SetSubTextMode = False
        Me.btnMemberPointAdd.SetXGap = 0
        Me.btnMemberPointAdd.SetYGap = 0
        Me.btnMemberPointAdd.Size = New System.Drawing.Size(64, 25)
        Me.btnMemberPointAdd.TabIndex = 7
        Me.btnMemberPointAdd.Text = "포인트"
        Me.btnMemberPointAdd.UseVisualStyleBackColor = False
        '
        'btnMemberAttend
        '
        Me.btnMemberAttend.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberAttend.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttend.Location = New System.Drawing.Point(288, 8)
        Me.btnMemberAttend.Name = "btnMemberAttend"
        Me.btnMemberAttend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberAttend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttend.SetFocusMark = True
        Me.btnMemberAttend.SetImageXGap = 0
        Me.btnMemberAttend.SetImageYGap = 0
        Me.btnMemberAttend.SetLeftRounding = True
        Me.btnMemberAttend.SetOnOff = True
        Me.btnMemberAttend.SetRightRounding = True
        Me.btnMemberAttend.SetSubTextMode = False
        Me.btnMemberAttend.SetXGap = 0
        Me.btnMemberAttend.SetYGap = 0
        Me.btnMemberAttend.Size = New System.Drawing.Size(72, 25)
        Me.btnMemberAttend.TabIndex = 6
        Me.btnMemberAttend.Text = "출입(A)"
        Me.btnMemberAttend.UseVisualStyleBackColor = False
        '
        'btnMemberReserve
        '
        Me.btnMemberReserve.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberReserve.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserve.Location = New System.Drawing.Point(368, 8)
        Me.btnMemberReserve.Name = "btnMemberReserve"
        Me.btnMemberReserve.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberReserve.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserve.SetFocusMark = True
        Me.btnMemberReserve.SetImageXGap = 0
        Me.btnMemberReserve.SetImageYGap = 0
        Me.btnMemberReserve.SetLeftRounding = True
        Me.btnMemberReserve.SetOnOff = True
        Me.btnMemberReserve.SetRightRounding = True
        Me.btnMemberReserve.SetSubTextMode = False
        Me.btnMemberReserve.SetXGap = 0
        Me.btnMemberReserve.SetYGap = 0
        Me.btnMemberReserve.Size = New System.Drawing.Size(72, 25)
        Me.btnMemberReserve.TabIndex = 4
        Me.btnMemberReserve.Text = "예약(B)"
        Me.btnMemberReserve.UseVisualStyleBackColor = False
        '
        'btnPaymentAdd
        '
        Me.btnPaymentAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPaymentAdd.ForeColor = System.Drawing.Color.Black
        Me.btnPaymentAdd.Location = New System.Drawing.Point(208, 8)
        Me.btnPaymentAdd.Name = "btnPaymentAdd"
        Me.btnPaymentAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnPaymentAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentAdd.SetFocusMark = True
        Me.btnPaymentAdd.SetImageXGap = 0
        Me.btnPaymentAdd.SetImageYGap = 0
        Me.btnPaymentAdd.SetLeftRounding = True
        Me.btnPaymentAdd.SetOnOff = True
        Me.btnPaymentAdd.SetRightRounding = True
        Me.btnPaymentAdd.SetSubTextMode = False
        Me.btnPaymentAdd.SetXGap = 0
        Me.btnPaymentAdd.SetYGap = 0
        Me.btnPaymentAdd.Size = New System.Drawing.Size(72, 25)
        Me.btnPaymentAdd.TabIndex = 3
        Me.btnPaymentAdd.Text = "납부(D)"
        Me.btnPaymentAdd.UseVisualStyleBackColor = False
        '
        'btnProgramAdd
        '
        Me.btnProgramAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProgramAdd.ForeColor = System.Drawing.Color.Black
        Me.btnProgramAdd.Location = New System.Drawing.Point(112, 8)
        Me.btnProgramAdd.Name = "btnProgramAdd"
        Me.btnProgramAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnProgramAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProgramAdd.SetFocusMark = True
        Me.btnProgramAdd.SetImageXGap = 0
        Me.btnProgramAdd.SetImageYGap = 0
        Me.btnProgramAdd.SetLeftRounding = True
        Me.btnProgramAdd.SetOnOff = True
        Me.btnProgramAdd.SetRightRounding = True
        Me.btnProgramAdd.SetSubTextMode = False
        Me.btnProgramAdd.SetXGap = 0
        Me.btnProgramAdd.SetYGap = 0
        Me.btnProgramAdd.Size = New System.Drawing.Size(88, 25)
        Me.btnProgramAdd.TabIndex = 2
        Me.btnProgramAdd.Text = "프로그램(W)"
        Me.btnProgramAdd.UseVisualStyleBackColor = False
        '
        'lblLine1
        '
        Me.lblLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblLine1.Location = New System.Drawing.Point(96, 12)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.lblLine1.Size = New System.Drawing.Size(1, 16)
        Me.lblLine1.TabIndex = 1
        '
        'btnMemberModify
        '
        Me.btnMemberModify.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMemberModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberModify.Location = New System.Drawing.Point(8, 8)
        Me.btnMemberModify.Name = "btnMemberModify"
        Me.btnMemberModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.POPO
        Me.btnMemberModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberModify.SetFocusMark = True
        Me.btnMemberModify.SetImageXGap = 0
        Me.btnMemberModify.SetImageYGap = 0
        Me.btnMemberModify.SetLeftRounding = True
        Me.btnMemberModify.SetOnOff = True
        Me.btnMemberModify.SetRightRounding = True
        Me.btnMemberModify.SetSubTextMode = False
        Me.btnMemberModify.SetXGap = 0
        Me.btnMemberModify.SetYGap = 0
        Me.btnMemberModify.Size = New System.Drawing.Size(72, 25)
        Me.btnMemberModify.TabIndex = 0
        Me.btnMemberModify.Text = "수정(E)"
        Me.btnMemberModify.UseVisualStyleBackColor = False
        '
        'frmMemberInfo
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1153, 761)
        Me.Controls.Add(Me.pnlMainArea)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.KeyPreview = True
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmMemberInfo"
        Me.Text = "회원 정보"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlMainArea, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMainArea.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlMainArea As Panel
    Friend WithEvents UcMemberInfoDetail1 As ucMemberInfoDetail
    Public WithEvents pnlButtons As Panel
    Friend WithEvents pnlHidden As RiverControl.RiverButton
    Public WithEvents Label2 As Label
    Public WithEvents Label1 As Label
    Friend WithEvents btnClose As RiverControl.RiverButton
    Friend WithEvents btnMemberAuth As RiverControl.RiverButton
    Friend WithEvents btnSmsSend As RiverControl.RiverButton
    Friend WithEvents btnMemberPointAdd As RiverControl.RiverButton
    Friend WithEvents btnMemberAttend As RiverControl.RiverButton
    Friend WithEvents btnMemberReserve As RiverControl.RiverButton
    Friend WithEvents btnPaymentAdd As RiverControl.RiverButton
    Friend WithEvents btnProgramAdd As RiverControl.RiverButton
    Public WithEvents lblLine1 As Label
    Friend WithEvents btnMemberModify As RiverControl.RiverButton
    Friend WithEvents btnMemberBodyAdd As RiverControl.RiverButton
    Friend WithEvents btnDelayAdd As RiverControl.RiverButton
    Friend WithEvents btnMemberRefund As RiverControl.RiverButton
    Public WithEvents Label3 As Label
End Class
