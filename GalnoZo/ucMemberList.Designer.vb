Partial Class ucMemberList
    Inherits uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lvMemberAbsent = New RiverControl.RiverLsitView()
        Me.txtMemberSearch7 = New RiverControl.RiverTextBox()
        Me.dtpDelayDate = New RiverControl.rcDateTermSearch()
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.chEtc1 = New System.Windows.Forms.ColumnHeader()
        Me.chEtc2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RiverControl.RiverButtonTop()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnMemberRemoveAll = New RiverControl.RiverButtonTop()
        Me.btnMemberModifyAll = New RiverControl.RiverButtonTop()
        Me.btnMemberRemove = New RiverControl.RiverButtonTop()
        Me.btnMemberModify = New RiverControl.RiverButtonTop()
        Me.btnMemberAdd = New RiverControl.RiverButtonTop()
        Me.btnMemberExcel = New RiverControl.RiverButtonTop()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.lvEvent = New RiverControl.RiverLsitView()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnEventRefresh = New RiverControl.RiverButtonTop()
        Me.btnEventExcel = New RiverControl.RiverButtonTop()
        Me.cboEventDiv = New RiverControl.RiverCombo()
        Me.btnEventSmsSend = New RiverControl.RiverButtonTop()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.cboAgeRange = New RiverControl.RiverCombo()
        Me.cboGender = New RiverControl.RiverCombo()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.btnMemberSearch = New RiverControl.RiverButton()
        Me.txtMemberSearch = New RiverControl.RiverTextBox()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.cboEventDay = New RiverControl.RiverCombo()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.lvMemberCompany = New RiverControl.RiverLsitView()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnKeywordSearch = New RiverControl.RiverButton()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.cboMemberGroup3 = New RiverControl.RiverCombo()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnCompanyRefresh = New RiverControl.RiverButtonTop()
        Me.btnCompanyModify = New RiverControl.RiverButtonTop()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCompanyExcel = New RiverControl.RiverButtonTop()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.cboMemberStatus2 = New RiverControl.RiverCombo()
        Me.cboMemberStatus4 = New RiverControl.RiverCombo()
        Me.btnPrint1 = New RiverControl.RiverButtonTop()
        Me.btnPrint2 = New RiverControl.RiverButtonTop()
        Me.btnPrint4 = New RiverControl.RiverButtonTop()
        Me.btnProgramAddAll = New RiverControl.RiverButtonTop()
        Me.btnDelayAddAll = New RiverControl.RiverButtonTop()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.lvMemberDelay = New RiverControl.RiverLsitView()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboMemberStatus5 = New RiverControl.RiverCombo()
        Me.cboMemberGroup5 = New RiverControl.RiverCombo()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDelayPrint = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDelayRemove = New RiverControl.RiverButtonTop()
        Me.btnDelayModify = New RiverControl.RiverButtonTop()
        Me.btnDelaySms = New RiverControl.RiverButtonTop()
        Me.btnDelayRefresh = New RiverControl.RiverButtonTop()
        Me.btnDelayExcel = New RiverControl.RiverButtonTop()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.RiverPanel6 = New RiverControl.RiverPanel()
        Me.lvProgramMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnMemberSearch0 = New RiverControl.RiverButton()
        Me.txtMemberSearch0 = New RiverControl.RiverTextBox()
        Me.cboUserName0 = New RiverControl.RiverCombo()
        Me.cboGender0 = New RiverControl.RiverCombo()
        Me.cboAgeRange0 = New RiverControl.RiverCombo()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnProgramModify = New RiverControl.RiverButtonTop()
        Me.btnProgramPrint = New RiverControl.RiverButtonTop()
        Me.btnMemberRefresh = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnProgramRemove = New RiverControl.RiverButtonTop()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnProgramExcel = New RiverControl.RiverButtonTop()
        Me.lvProduct = New RiverControl.RiverLsitView()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.lvMemberSecede = New RiverControl.RiverLsitView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnMemberSearch1 = New RiverControl.RiverButton()
        Me.txtMemberSearch1 = New RiverControl.RiverTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnSecedePrint = New RiverControl.RiverButtonTop()
        Me.btnSecedeRefresh = New RiverControl.RiverButtonTop()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSecedeExcel = New RiverControl.RiverButtonTop()
        Me.btnPaymentAdd = New RiverControl.RiverButtonTop()
        Me.btnProgramAdd = New RiverControl.RiverButtonTop()
        Me.lblSep = New System.Windows.Forms.Label()
        Me.btnSecedeMemberRemove = New RiverControl.RiverButtonTop()
        Me.btnSecedeMemberModify = New RiverControl.RiverButtonTop()
        Me.btnSecedeSms = New RiverControl.RiverButtonTop()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.btnAbsentSmsSend = New RiverControl.RiverButtonTop()
        Me.btnAbsentPrint = New RiverControl.RiverButtonTop()
        Me.btnAbsentMemberModify = New RiverControl.RiverButtonTop()
        Me.btnAbsentExcel = New RiverControl.RiverButtonTop()
        Me.cboUserName1 = New RiverControl.RiverCombo()
        Me.cboGender1 = New RiverControl.RiverCombo()
        Me.cboAgeRange1 = New RiverControl.RiverCombo()
        Me.cboMemberGroup1 = New RiverControl.RiverCombo()
        Me.cboUserName7 = New RiverControl.RiverCombo()
        Me.cboGender7 = New RiverControl.RiverCombo()
        Me.cboAgeRange7 = New RiverControl.RiverCombo()
        Me.cboMemberGroup7 = New RiverControl.RiverCombo()
        Me.cboAbsentDay = New RiverControl.RiverCombo()
        Me.cboEventMonth = New RiverControl.RiverCombo()
        Me.btnDelayKeyword = New RiverControl.RiverButton()
        Me.txtDelayKeyword = New RiverControl.RiverTextBox()
        Me.btnEventSearch = New RiverControl.RiverButton()
        Me.txtEventSearch = New RiverControl.RiverTextBox()
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader()
        Me.btnProgramSms = New RiverControl.RiverButtonTop()
        Me.btnMemberSms = New RiverControl.RiverButtonTop()
        Me.btnCompanySms = New RiverControl.RiverButtonTop()
        Me.cboWillCount = New RiverControl.RiverCombo()
        Me.cboWillDay = New RiverControl.RiverCombo()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RiverPanel7 = New RiverControl.RiverPanel()
        Me.btnAbsentRefresh = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupAbsent = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupAll = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupCompany = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupDelay = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupEvent = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupSecede = New RiverControl.RiverButtonTop()
        Me.btnMemberSearch7 = New RiverControl.RiverButton()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.pnlSearchOption.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.RiverPanel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.RiverPanel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.RiverPanel6.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.RiverPanel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.RiverPanel7.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 603)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage6.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "프로그램별 회원"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage6.Controls.Add(Me.RiverPanel6)
        '
        'RiverPanel6
        '
        Me.RiverPanel6.BackColor = System.Drawing.Color.White
        Me.RiverPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel6.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel6.Name = "RiverPanel6"
        Me.RiverPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel6.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel6.TabIndex = 0
        Me.RiverPanel6.Controls.Add(Me.lvProgramMember)
        Me.RiverPanel6.Controls.Add(Me.lvProduct)
        Me.RiverPanel6.Controls.Add(Me.Panel10)
        Me.RiverPanel6.Controls.Add(Me.Panel11)
        '
        'lvProgramMember
        '
        Me.lvProgramMember.AllowColumnReorder = True
        Me.lvProgramMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvProgramMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader86, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92})
        Me.lvProgramMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvProgramMember.FullRowSelect = True
        Me.lvProgramMember.GridLines = True
        Me.lvProgramMember.HideSelection = False
        Me.lvProgramMember.Location = New System.Drawing.Point(241, 89)
        Me.lvProgramMember.MultiSelect = False
        Me.lvProgramMember.Name = "lvProgramMember"
        Me.lvProgramMember.Size = New System.Drawing.Size(940, 460)
        Me.lvProgramMember.TabIndex = 3
        Me.lvProgramMember.UseCompatibleStateImageBehavior = False
        Me.lvProgramMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = ""
        Me.ColumnHeader70.Width = 24
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "이름"
        Me.ColumnHeader71.Width = 90
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "닉네임"
        Me.ColumnHeader72.Width = 90
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "그룹"
        Me.ColumnHeader73.Width = 90
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "성별"
        Me.ColumnHeader74.Width = 50
        Me.ColumnHeader74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "연령대"
        Me.ColumnHeader75.Width = 70
        Me.ColumnHeader75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "휴대폰"
        Me.ColumnHeader76.Width = 110
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "전화번호"
        Me.ColumnHeader77.Width = 110
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "등록일"
        Me.ColumnHeader86.Width = 90
        Me.ColumnHeader86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "시작일"
        Me.ColumnHeader90.Width = 90
        Me.ColumnHeader90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "종료일"
        Me.ColumnHeader91.Width = 90
        Me.ColumnHeader91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "잔여횟수"
        Me.ColumnHeader92.Width = 70
        Me.ColumnHeader92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvProduct
        '
        Me.lvProduct.AllowColumnReorder = True
        Me.lvProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvProduct.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader78, Me.ColumnHeader79})
        Me.lvProduct.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvProduct.FullRowSelect = True
        Me.lvProduct.GridLines = True
        Me.lvProduct.HideSelection = False
        Me.lvProduct.Location = New System.Drawing.Point(1, 89)
        Me.lvProduct.MultiSelect = False
        Me.lvProduct.Name = "lvProduct"
        Me.lvProduct.Size = New System.Drawing.Size(240, 460)
        Me.lvProduct.TabIndex = 2
        Me.lvProduct.UseCompatibleStateImageBehavior = False
        Me.lvProduct.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "프로그램"
        Me.ColumnHeader88.Width = 220
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = ""
        Me.ColumnHeader89.Width = 0
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = ""
        Me.ColumnHeader78.Width = 0
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = ""
        Me.ColumnHeader79.Width = 0
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 49)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1180, 40)
        Me.Panel10.TabIndex = 1
        Me.Panel10.Controls.Add(Me.cboUserName0)
        Me.Panel10.Controls.Add(Me.cboGender0)
        Me.Panel10.Controls.Add(Me.cboAgeRange0)
        Me.Panel10.Controls.Add(Me.txtMemberSearch0)
        Me.Panel10.Controls.Add(Me.btnMemberSearch0)
        '
        'cboUserName0
        '
        Me.cboUserName0.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName0.fnSetDefaultTextColor = True
        Me.cboUserName0.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName0.ItemHeight = 17
        Me.cboUserName0.Location = New System.Drawing.Point(8, 9)
        Me.cboUserName0.Name = "cboUserName0"
        Me.cboUserName0.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName0.TabIndex = 0
        '
        'cboGender0
        '
        Me.cboGender0.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboGender0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender0.fnSetDefaultTextColor = True
        Me.cboGender0.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboGender0.ItemHeight = 17
        Me.cboGender0.Location = New System.Drawing.Point(144, 9)
        Me.cboGender0.Name = "cboGender0"
        Me.cboGender0.Size = New System.Drawing.Size(128, 23)
        Me.cboGender0.TabIndex = 1
        '
        'cboAgeRange0
        '
        Me.cboAgeRange0.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange0.fnSetDefaultTextColor = True
        Me.cboAgeRange0.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange0.ItemHeight = 17
        Me.cboAgeRange0.Location = New System.Drawing.Point(280, 9)
        Me.cboAgeRange0.Name = "cboAgeRange0"
        Me.cboAgeRange0.Size = New System.Drawing.Size(128, 23)
        Me.cboAgeRange0.TabIndex = 2
        '
        'txtMemberSearch0
        '
        Me.txtMemberSearch0.BackColor = System.Drawing.Color.White
        Me.txtMemberSearch0.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch0.Location = New System.Drawing.Point(416, 9)
        Me.txtMemberSearch0.MaxLength = 40
        Me.txtMemberSearch0.Name = "txtMemberSearch0"
        Me.txtMemberSearch0.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearch0.TabIndex = 3
        Me.txtMemberSearch0.TextDefault = "검색어"
        '
        'btnMemberSearch0
        '
        Me.btnMemberSearch0.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch0.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch0.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearch0.Location = New System.Drawing.Point(552, 8)
        Me.btnMemberSearch0.Name = "btnMemberSearch0"
        Me.btnMemberSearch0.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemberSearch0.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch0.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch0.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch0.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch0.SetFocusMark = True
        Me.btnMemberSearch0.SetLeftRounding = True
        Me.btnMemberSearch0.SetOnOff = True
        Me.btnMemberSearch0.SetRightRounding = True
        Me.btnMemberSearch0.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearch0.TabIndex = 4
        Me.btnMemberSearch0.Text = "찾기"
        Me.btnMemberSearch0.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(1, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1180, 48)
        Me.Panel11.TabIndex = 0
        Me.Panel11.Controls.Add(Me.btnMemberRefresh)
        Me.Panel11.Controls.Add(Me.btnMemberAdd)
        Me.Panel11.Controls.Add(Me.btnMemberModify)
        Me.Panel11.Controls.Add(Me.btnMemberRemove)
        Me.Panel11.Controls.Add(Me.Label3)
        Me.Panel11.Controls.Add(Me.btnProgramModify)
        Me.Panel11.Controls.Add(Me.btnProgramRemove)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Controls.Add(Me.btnProgramSms)
        Me.Panel11.Controls.Add(Me.btnProgramExcel)
        Me.Panel11.Controls.Add(Me.btnProgramPrint)
        '
        'btnMemberRefresh
        '
        Me.btnMemberRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMemberRefresh.fnHelpButton = False
        Me.btnMemberRefresh.fnRightPadding = 0
        Me.btnMemberRefresh.fnSoftButton = True
        Me.btnMemberRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMemberRefresh.Name = "btnMemberRefresh"
        Me.btnMemberRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMemberRefresh.TabIndex = 0
        Me.btnMemberRefresh.Text = " "
        '
        'btnMemberAdd
        '
        Me.btnMemberAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberAdd.fnHelpButton = False
        Me.btnMemberAdd.fnRightPadding = 0
        Me.btnMemberAdd.fnSoftButton = True
        Me.btnMemberAdd.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberAdd.Name = "btnMemberAdd"
        Me.btnMemberAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberAdd.TabIndex = 1
        Me.btnMemberAdd.Text = "회원 등록"
        '
        'btnMemberModify
        '
        Me.btnMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberModify.fnHelpButton = False
        Me.btnMemberModify.fnRightPadding = 0
        Me.btnMemberModify.fnSoftButton = True
        Me.btnMemberModify.Location = New System.Drawing.Point(128, 8)
        Me.btnMemberModify.Name = "btnMemberModify"
        Me.btnMemberModify.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberModify.TabIndex = 2
        Me.btnMemberModify.Text = "정보 수정"
        '
        'btnMemberRemove
        '
        Me.btnMemberRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberRemove.fnHelpButton = False
        Me.btnMemberRemove.fnRightPadding = 0
        Me.btnMemberRemove.fnSoftButton = True
        Me.btnMemberRemove.Location = New System.Drawing.Point(208, 8)
        Me.btnMemberRemove.Name = "btnMemberRemove"
        Me.btnMemberRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberRemove.TabIndex = 3
        Me.btnMemberRemove.Text = "회원 삭제"
        '
        'Label3
        '
        Me.Label3.Image = My.Resources.Resources.menu_div
        Me.Label3.Location = New System.Drawing.Point(288, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 4
        '
        'btnProgramModify
        '
        Me.btnProgramModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnProgramModify.fnHelpButton = False
        Me.btnProgramModify.fnRightPadding = 0
        Me.btnProgramModify.fnSoftButton = True
        Me.btnProgramModify.Location = New System.Drawing.Point(304, 8)
        Me.btnProgramModify.Name = "btnProgramModify"
        Me.btnProgramModify.Size = New System.Drawing.Size(96, 32)
        Me.btnProgramModify.TabIndex = 5
        Me.btnProgramModify.Text = "프로그램 수정"
        '
        'btnProgramRemove
        '
        Me.btnProgramRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnProgramRemove.fnHelpButton = False
        Me.btnProgramRemove.fnRightPadding = 0
        Me.btnProgramRemove.fnSoftButton = True
        Me.btnProgramRemove.Location = New System.Drawing.Point(408, 8)
        Me.btnProgramRemove.Name = "btnProgramRemove"
        Me.btnProgramRemove.Size = New System.Drawing.Size(96, 32)
        Me.btnProgramRemove.TabIndex = 6
        Me.btnProgramRemove.Text = "프로그램 삭제"
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.menu_div
        Me.Label6.Location = New System.Drawing.Point(512, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 32)
        Me.Label6.TabIndex = 7
        '
        'btnProgramSms
        '
        Me.btnProgramSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnProgramSms.fnHelpButton = False
        Me.btnProgramSms.fnRightPadding = 0
        Me.btnProgramSms.fnSoftButton = True
        Me.btnProgramSms.Location = New System.Drawing.Point(528, 8)
        Me.btnProgramSms.Name = "btnProgramSms"
        Me.btnProgramSms.Size = New System.Drawing.Size(72, 32)
        Me.btnProgramSms.TabIndex = 8
        Me.btnProgramSms.Text = "문자 전송"
        '
        'btnProgramExcel
        '
        Me.btnProgramExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnProgramExcel.fnHelpButton = False
        Me.btnProgramExcel.fnRightPadding = 0
        Me.btnProgramExcel.fnSoftButton = True
        Me.btnProgramExcel.Location = New System.Drawing.Point(608, 8)
        Me.btnProgramExcel.Name = "btnProgramExcel"
        Me.btnProgramExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnProgramExcel.TabIndex = 9
        Me.btnProgramExcel.Text = "엑셀"
        '
        'btnProgramPrint
        '
        Me.btnProgramPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnProgramPrint.fnHelpButton = False
        Me.btnProgramPrint.fnRightPadding = 0
        Me.btnProgramPrint.fnSoftButton = True
        Me.btnProgramPrint.Location = New System.Drawing.Point(688, 8)
        Me.btnProgramPrint.Name = "btnProgramPrint"
        Me.btnProgramPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnProgramPrint.TabIndex = 10
        Me.btnProgramPrint.Text = "출력"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage4.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "만기 예정"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Controls.Add(Me.RiverPanel4)
        '
        'RiverPanel4
        '
        Me.RiverPanel4.BackColor = System.Drawing.Color.White
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel4.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel4.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel4.TabIndex = 0
        Me.RiverPanel4.Controls.Add(Me.lvMemberSecede)
        Me.RiverPanel4.Controls.Add(Me.Panel6)
        Me.RiverPanel4.Controls.Add(Me.Panel7)
        '
        'lvMemberSecede
        '
        Me.lvMemberSecede.AllowColumnReorder = True
        Me.lvMemberSecede.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberSecede.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32})
        Me.lvMemberSecede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberSecede.FullRowSelect = True
        Me.lvMemberSecede.GridLines = True
        Me.lvMemberSecede.HideSelection = False
        Me.lvMemberSecede.Location = New System.Drawing.Point(1, 89)
        Me.lvMemberSecede.MultiSelect = False
        Me.lvMemberSecede.Name = "lvMemberSecede"
        Me.lvMemberSecede.Size = New System.Drawing.Size(1180, 460)
        Me.lvMemberSecede.TabIndex = 2
        Me.lvMemberSecede.UseCompatibleStateImageBehavior = False
        Me.lvMemberSecede.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = ""
        Me.ColumnHeader8.Width = 24
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "이름"
        Me.ColumnHeader27.Width = 100
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "휴대폰"
        Me.ColumnHeader28.Width = 120
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "프로그램"
        Me.ColumnHeader29.Width = 200
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "종료일"
        Me.ColumnHeader30.Width = 100
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "잔여횟수"
        Me.ColumnHeader31.Width = 80
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "그룹"
        Me.ColumnHeader32.Width = 100
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(1, 49)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1180, 40)
        Me.Panel6.TabIndex = 1
        Me.Panel6.Controls.Add(Me.cboMemberGroup1)
        Me.Panel6.Controls.Add(Me.cboUserName1)
        Me.Panel6.Controls.Add(Me.cboAgeRange1)
        Me.Panel6.Controls.Add(Me.cboGender1)
        Me.Panel6.Controls.Add(Me.cboWillDay)
        Me.Panel6.Controls.Add(Me.cboWillCount)
        Me.Panel6.Controls.Add(Me.txtMemberSearch1)
        Me.Panel6.Controls.Add(Me.btnMemberSearch1)
        Me.cboWillCount.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboWillCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWillCount.fnSetDefaultTextColor = True
        Me.cboWillCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboWillCount.ItemHeight = 17
        '
        'ucMemberList
        '
        Me.Size = New System.Drawing.Size(1202, 601)
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader64 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader80 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader81 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents RiverPanel7 As RiverControl.RiverPanel
    Friend WithEvents btnAbsentRefresh As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupAbsent As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupAll As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupCompany As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupDelay As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupEvent As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberInfoPopupSecede As RiverControl.RiverButtonTop
    Friend WithEvents btnMemberSearch7 As RiverControl.RiverButton
    Friend WithEvents ColumnHeader90 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader91 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader92 As System.Windows.Forms.ColumnHeader


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberList))
        Me.cboWillCount.Location = New System.Drawing.Point(688, 9)
        Me.cboWillCount.Name = "cboWillCount"
        Me.cboWillCount.Size = New System.Drawing.Size(128, 23)
        Me.cboWillCount.TabIndex = 7
        Me.cboWillDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboWillDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWillDay.fnSetDefaultTextColor = True
        Me.cboWillDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboWillDay.ItemHeight = 17
        Me.cboWillDay.Location = New System.Drawing.Point(552, 9)
        Me.cboWillDay.Name = "cboWillDay"
        Me.cboWillDay.Size = New System.Drawing.Size(128, 23)
        Me.cboWillDay.TabIndex = 6
        Me.btnMemberSearch1.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch1.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch1.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearch1.Location = New System.Drawing.Point(960, 8)
        Me.btnMemberSearch1.Name = "btnMemberSearch1"
        Me.btnMemberSearch1.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberSearch1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch1.SetFocusMark = True
        Me.btnMemberSearch1.SetImageXGap = 0
        Me.btnMemberSearch1.SetImageYGap = 0
        Me.btnMemberSearch1.SetLeftRounding = True
        Me.btnMemberSearch1.SetOnOff = True
        Me.btnMemberSearch1.SetRightRounding = True
        Me.btnMemberSearch1.SetSubTextMode = False
        Me.btnMemberSearch1.SetXGap = 0
        Me.btnMemberSearch1.SetYGap = 0
        Me.btnMemberSearch1.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearch1.TabIndex = 5
        Me.btnMemberSearch1.Text = "찾기"
        Me.btnMemberSearch1.UseVisualStyleBackColor = False
        Me.txtMemberSearch1.BackColor = System.Drawing.Color.White
        Me.txtMemberSearch1.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch1.Location = New System.Drawing.Point(824, 9)
        Me.txtMemberSearch1.MaxLength = 40
        Me.txtMemberSearch1.Name = "txtMemberSearch1"
        Me.txtMemberSearch1.SetBackColor = System.Drawing.Color.White
        Me.txtMemberSearch1.SetBackColorChange = True
        Me.txtMemberSearch1.SetEnterToTabTF = False
        Me.txtMemberSearch1.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch1.SetInputAutoComma = False
        Me.txtMemberSearch1.SetInputDecimalPoint = False
        Me.txtMemberSearch1.SetInputMinus = False
        Me.txtMemberSearch1.SetInputNumber = False
        Me.txtMemberSearch1.SetInputPlus = False
        Me.txtMemberSearch1.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearch1.TabIndex = 4
        Me.txtMemberSearch1.TextDefault = "검색어"
        Me.cboUserName1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName1.fnSetDefaultTextColor = True
        Me.cboUserName1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName1.ItemHeight = 17
        Me.cboUserName1.Location = New System.Drawing.Point(144, 9)
        Me.cboUserName1.Name = "cboUserName1"
        Me.cboUserName1.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName1.TabIndex = 1
        Me.cboGender1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboGender1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender1.fnSetDefaultTextColor = True
        Me.cboGender1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboGender1.ItemHeight = 17
        Me.cboGender1.Location = New System.Drawing.Point(416, 9)
        Me.cboGender1.Name = "cboGender1"
        Me.cboGender1.Size = New System.Drawing.Size(128, 23)
        Me.cboGender1.TabIndex = 3
        Me.cboAgeRange1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange1.fnSetDefaultTextColor = True
        Me.cboAgeRange1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange1.ItemHeight = 17
        Me.cboAgeRange1.Location = New System.Drawing.Point(280, 9)
        Me.cboAgeRange1.Name = "cboAgeRange1"
        Me.cboAgeRange1.Size = New System.Drawing.Size(128, 23)
        Me.cboAgeRange1.TabIndex = 2
        Me.cboMemberGroup1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup1.fnSetDefaultTextColor = True
        Me.cboMemberGroup1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup1.ItemHeight = 17
        Me.cboMemberGroup1.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberGroup1.Name = "cboMemberGroup1"
        Me.cboMemberGroup1.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup1.TabIndex = 0
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.btnMemberInfoPopupSecede)
        Me.Panel7.Controls.Add(Me.btnSecedeSms)
        Me.Panel7.Controls.Add(Me.btnPaymentAdd)
        Me.Panel7.Controls.Add(Me.btnProgramAdd)
        Me.Panel7.Controls.Add(Me.lblSep)
        Me.Panel7.Controls.Add(Me.btnSecedeMemberRemove)
        Me.Panel7.Controls.Add(Me.btnSecedeMemberModify)
        Me.Panel7.Controls.Add(Me.btnSecedePrint)
        Me.Panel7.Controls.Add(Me.btnSecedeRefresh)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.btnSecedeExcel)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1180, 48)
        Me.Panel7.TabIndex = 0
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(144, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 32)
        Me.Label9.TabIndex = 11
        Me.btnMemberInfoPopupSecede.fnButtonStyle = CType(3, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnMemberInfoPopupSecede.fnHelpButton = False
        Me.btnMemberInfoPopupSecede.fnRightPadding = 0
        Me.btnMemberInfoPopupSecede.fnSoftButton = True
        Me.btnMemberInfoPopupSecede.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupSecede.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupSecede.Name = "btnMemberInfoPopupSecede"
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnMemberInfoPopupSecede, RiverControl.RiverButton).SetYGap = 0
        Me.btnMemberInfoPopupSecede.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupSecede.TabIndex = 10
        Me.btnMemberInfoPopupSecede.Text = "회원정보"
        Me.btnSecedeSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnSecedeSms.fnHelpButton = False
        Me.btnSecedeSms.fnRightPadding = 0
        Me.btnSecedeSms.fnSoftButton = True
        Me.btnSecedeSms.Location = New System.Drawing.Point(544, 8)
        Me.btnSecedeSms.Name = "btnSecedeSms"
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedeSms, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedeSms.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedeSms.TabIndex = 7
        Me.btnSecedeSms.Text = "메시지"
        Me.btnPaymentAdd.fnButtonStyle = CType(1, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnPaymentAdd.fnHelpButton = False
        Me.btnPaymentAdd.fnRightPadding = 8
        Me.btnPaymentAdd.fnSoftButton = True
        Me.btnPaymentAdd.Location = New System.Drawing.Point(448, 8)
        Me.btnPaymentAdd.Name = "btnPaymentAdd"
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnPaymentAdd, RiverControl.RiverButton).SetYGap = 0
        Me.btnPaymentAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnPaymentAdd.TabIndex = 5
        Me.btnPaymentAdd.Text = "납부 등록"
        Me.btnProgramAdd.fnButtonStyle = CType(1, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnProgramAdd.fnHelpButton = False
        Me.btnProgramAdd.fnRightPadding = 8
        Me.btnProgramAdd.fnSoftButton = True
        Me.btnProgramAdd.Location = New System.Drawing.Point(336, 8)
        Me.btnProgramAdd.Name = "btnProgramAdd"
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnProgramAdd, RiverControl.RiverButton).SetYGap = 0
        Me.btnProgramAdd.Size = New System.Drawing.Size(112, 32)
        Me.btnProgramAdd.TabIndex = 4
        Me.btnProgramAdd.Text = "프로그램 등록"
        Me.lblSep.Image = CType(resources.GetObject("lblSep.Image"), System.Drawing.Image)
        Me.lblSep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSep.Location = New System.Drawing.Point(320, 8)
        Me.lblSep.Name = "lblSep"
        Me.lblSep.Size = New System.Drawing.Size(16, 32)
        Me.lblSep.TabIndex = 3
        Me.btnSecedeMemberRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnSecedeMemberRemove.fnHelpButton = False
        Me.btnSecedeMemberRemove.fnRightPadding = 8
        Me.btnSecedeMemberRemove.fnSoftButton = True
        Me.btnSecedeMemberRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnSecedeMemberRemove.Name = "btnSecedeMemberRemove"
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedeMemberRemove, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedeMemberRemove.Size = New System.Drawing.Size(80, 32)
        Me.btnSecedeMemberRemove.TabIndex = 2
        Me.btnSecedeMemberRemove.Text = "삭제"
        Me.btnSecedeMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnSecedeMemberModify.fnHelpButton = False
        Me.btnSecedeMemberModify.fnRightPadding = 8
        Me.btnSecedeMemberModify.fnSoftButton = True
        Me.btnSecedeMemberModify.Location = New System.Drawing.Point(160, 8)
        Me.btnSecedeMemberModify.Name = "btnSecedeMemberModify"
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedeMemberModify, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedeMemberModify.Size = New System.Drawing.Size(80, 32)
        Me.btnSecedeMemberModify.TabIndex = 1
        Me.btnSecedeMemberModify.Text = "정보 수정"
        Me.btnSecedePrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnSecedePrint.fnHelpButton = False
        Me.btnSecedePrint.fnRightPadding = 0
        Me.btnSecedePrint.fnSoftButton = True
        Me.btnSecedePrint.Location = New System.Drawing.Point(704, 8)
        Me.btnSecedePrint.Name = "btnSecedePrint"
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedePrint, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedePrint.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedePrint.TabIndex = 9
        Me.btnSecedePrint.Text = "출력"
        Me.btnSecedeRefresh.fnButtonStyle = CType(3, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnSecedeRefresh.fnHelpButton = False
        Me.btnSecedeRefresh.fnRightPadding = 0
        Me.btnSecedeRefresh.fnSoftButton = True
        Me.btnSecedeRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnSecedeRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnSecedeRefresh.Name = "btnSecedeRefresh"
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedeRefresh, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedeRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnSecedeRefresh.TabIndex = 0
        Me.btnSecedeRefresh.Text = " "
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(528, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 6
        Me.btnSecedeExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnSecedeExcel.fnHelpButton = False
        Me.btnSecedeExcel.fnRightPadding = 0
        Me.btnSecedeExcel.fnSoftButton = True
        Me.btnSecedeExcel.Location = New System.Drawing.Point(624, 8)
        Me.btnSecedeExcel.Name = "btnSecedeExcel"
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnSecedeExcel, RiverControl.RiverButton).SetYGap = 0
        Me.btnSecedeExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedeExcel.TabIndex = 8
        Me.btnSecedeExcel.Text = "엑셀"
        Me.TabPage1.Controls.Add(Me.RiverPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "일괄 수정"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.RiverPanel1.Controls.Add(Me.lvMember)
        Me.RiverPanel1.Controls.Add(Me.pnlSearchOption)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel1.TabIndex = 0
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.AutoNoResult = True
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMember.CheckBoxes = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader66, Me.ColumnHeader3, Me.ColumnHeader62, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.chEtc1, Me.chEtc2, Me.ColumnHeader16, Me.ColumnHeader15, Me.ColumnHeader65})
        Me.lvMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.fnSetCopyTF = True
        Me.lvMember.fnSetDelTF = True
        Me.lvMember.fnUseFilterTF = False
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(1, 89)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(1180, 460)
        Me.lvMember.TabIndex = 2
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        Me.ColumnHeader5.Text = "회원번호"
        Me.ColumnHeader5.Width = 80
        Me.ColumnHeader1.Text = "이름"
        Me.ColumnHeader1.Width = 80
        Me.ColumnHeader2.Text = "별명"
        Me.ColumnHeader2.Width = 100
        Me.ColumnHeader66.Text = "그룹"
        Me.ColumnHeader66.Width = 80
        Me.ColumnHeader3.Text = "성별"
        Me.ColumnHeader62.Text = "연령대"
        Me.ColumnHeader62.Width = 80
        Me.ColumnHeader4.Text = "휴대폰"
        Me.ColumnHeader4.Width = 100
        Me.ColumnHeader6.Text = "전화"
        Me.ColumnHeader6.Width = 100
        Me.ColumnHeader7.Text = "팩스"
        Me.ColumnHeader7.Width = 100
        Me.ColumnHeader9.Text = "주소"
        Me.ColumnHeader9.Width = 200
        Me.ColumnHeader10.Text = "이메일"
        Me.ColumnHeader10.Width = 200
        Me.ColumnHeader11.Text = "홈페이지"
        Me.ColumnHeader11.Width = 200
        Me.ColumnHeader12.Text = "생일"
        Me.ColumnHeader12.Width = 100
        Me.chEtc1.Text = "기타1"
        Me.chEtc1.Width = 100
        Me.chEtc2.Text = "기타2"
        Me.chEtc2.Width = 100
        Me.ColumnHeader16.Text = "포인트"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 80
        Me.ColumnHeader15.Text = "등록일자"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 100
        Me.ColumnHeader65.Text = "메모"
        Me.ColumnHeader65.Width = 300
        Me.pnlSearchOption.BackColor = System.Drawing.Color.White
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.cboMemberStatus)
        Me.pnlSearchOption.Controls.Add(Me.btnMemberSearch)
        Me.pnlSearchOption.Controls.Add(Me.txtMemberSearch)
        Me.pnlSearchOption.Controls.Add(Me.cboUserName)
        Me.pnlSearchOption.Controls.Add(Me.cboGender)
        Me.pnlSearchOption.Controls.Add(Me.cboAgeRange)
        Me.pnlSearchOption.Controls.Add(Me.cboMemberGroup)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(1, 49)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1180, 40)
        Me.pnlSearchOption.TabIndex = 1
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 0
        Me.btnMemberSearch.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearch.Location = New System.Drawing.Point(824, 8)
        Me.btnMemberSearch.Name = "btnMemberSearch"
        Me.btnMemberSearch.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch.SetFocusMark = True
        Me.btnMemberSearch.SetImageXGap = 0
        Me.btnMemberSearch.SetImageYGap = 0
        Me.btnMemberSearch.SetLeftRounding = True
        Me.btnMemberSearch.SetOnOff = True
        Me.btnMemberSearch.SetRightRounding = True
        Me.btnMemberSearch.SetSubTextMode = False
        Me.btnMemberSearch.SetXGap = 0
        Me.btnMemberSearch.SetYGap = 0
        Me.btnMemberSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearch.TabIndex = 7
        Me.btnMemberSearch.Text = "찾기"
        Me.btnMemberSearch.UseVisualStyleBackColor = False
        Me.txtMemberSearch.BackColor = System.Drawing.Color.White
        Me.txtMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch.Location = New System.Drawing.Point(688, 9)
        Me.txtMemberSearch.MaxLength = 40
        Me.txtMemberSearch.Name = "txtMemberSearch"
        Me.txtMemberSearch.SetBackColor = System.Drawing.Color.White
        Me.txtMemberSearch.SetBackColorChange = True
        Me.txtMemberSearch.SetEnterToTabTF = False
        Me.txtMemberSearch.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch.SetInputAutoComma = False
        Me.txtMemberSearch.SetInputDecimalPoint = False
        Me.txtMemberSearch.SetInputMinus = False
        Me.txtMemberSearch.SetInputNumber = False
        Me.txtMemberSearch.SetInputPlus = False
        Me.txtMemberSearch.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearch.TabIndex = 6
        Me.txtMemberSearch.TextDefault = "검색어"
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(280, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 3
        Me.cboGender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.fnSetDefaultTextColor = True
        Me.cboGender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboGender.ItemHeight = 17
        Me.cboGender.Location = New System.Drawing.Point(552, 9)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(128, 23)
        Me.cboGender.TabIndex = 5
        Me.cboAgeRange.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange.fnSetDefaultTextColor = True
        Me.cboAgeRange.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange.ItemHeight = 17
        Me.cboAgeRange.Location = New System.Drawing.Point(416, 9)
        Me.cboAgeRange.Name = "cboAgeRange"
        Me.cboAgeRange.Size = New System.Drawing.Size(128, 23)
        Me.cboAgeRange.TabIndex = 4
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 1
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.btnMemberSms)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.btnMemberInfoPopupAll)
        Me.Panel1.Controls.Add(Me.btnDelayAddAll)
        Me.Panel1.Controls.Add(Me.btnProgramAddAll)
        Me.Panel1.Controls.Add(Me.btnPrint1)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnMemberRemoveAll)
        Me.Panel1.Controls.Add(Me.btnMemberModifyAll)
        Me.Panel1.Controls.Add(Me.btnMemberExcel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 48)
        Me.Panel1.TabIndex = 0
        Me.btnMemberSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnMemberSms.fnHelpButton = False
        Me.btnMemberSms.fnRightPadding = 0
        Me.btnMemberSms.fnSoftButton = True
        Me.btnMemberSms.Location = New System.Drawing.Point(544, 8)
        Me.btnMemberSms.Name = "btnMemberSms"
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnMemberSms, RiverControl.RiverButton).SetYGap = 0
        Me.btnMemberSms.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberSms.TabIndex = 14
        Me.btnMemberSms.Text = "메시지"
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(144, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 32)
        Me.Label10.TabIndex = 13
        Me.btnMemberInfoPopupAll.fnButtonStyle = CType(3, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnMemberInfoPopupAll.fnHelpButton = False
        Me.btnMemberInfoPopupAll.fnRightPadding = 0
        Me.btnMemberInfoPopupAll.fnSoftButton = True
        Me.btnMemberInfoPopupAll.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupAll.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupAll.Name = "btnMemberInfoPopupAll"
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnMemberInfoPopupAll, RiverControl.RiverButton).SetYGap = 0
        Me.btnMemberInfoPopupAll.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupAll.TabIndex = 12
        Me.btnMemberInfoPopupAll.Text = "회원정보"
        Me.btnDelayAddAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnDelayAddAll.fnHelpButton = False
        Me.btnDelayAddAll.fnRightPadding = 0
        Me.btnDelayAddAll.fnSoftButton = True
        Me.btnDelayAddAll.Location = New System.Drawing.Point(448, 8)
        Me.btnDelayAddAll.Name = "btnDelayAddAll"
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnDelayAddAll, RiverControl.RiverButton).SetYGap = 0
        Me.btnDelayAddAll.Size = New System.Drawing.Size(72, 32)
        Me.btnDelayAddAll.TabIndex = 8
        Me.btnDelayAddAll.Text = "일괄 연장"
        Me.btnProgramAddAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnProgramAddAll.fnHelpButton = False
        Me.btnProgramAddAll.fnRightPadding = 0
        Me.btnProgramAddAll.fnSoftButton = True
        Me.btnProgramAddAll.Location = New System.Drawing.Point(160, 8)
        Me.btnProgramAddAll.Name = "btnProgramAddAll"
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnProgramAddAll, RiverControl.RiverButton).SetYGap = 0
        Me.btnProgramAddAll.Size = New System.Drawing.Size(120, 32)
        Me.btnProgramAddAll.TabIndex = 5
        Me.btnProgramAddAll.Text = "프로그램 일괄 등록"
        Me.btnPrint1.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnPrint1.fnHelpButton = False
        Me.btnPrint1.fnRightPadding = 0
        Me.btnPrint1.fnSoftButton = True
        Me.btnPrint1.Location = New System.Drawing.Point(704, 8)
        Me.btnPrint1.Name = "btnPrint1"
        CType(Me.btnPrint1, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnPrint1, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnPrint1, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnPrint1, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnPrint1, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnPrint1, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnPrint1, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnPrint1, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnPrint1, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnPrint1, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnPrint1, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnPrint1, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnPrint1, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnPrint1, RiverControl.RiverButton).SetYGap = 0
        Me.btnPrint1.Size = New System.Drawing.Size(72, 32)
        Me.btnPrint1.TabIndex = 11
        Me.btnPrint1.Text = "출력"
        Me.btnRefresh.fnButtonStyle = CType(3, RiverControl.RiverButtonTop.ButtonStyle)
        Me.btnRefresh.fnHelpButton = False
        Me.btnRefresh.fnRightPadding = 0
        Me.btnRefresh.fnSoftButton = True
        Me.btnRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRefresh.Name = "btnRefresh"
        CType(Me.btnRefresh, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnRefresh, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnRefresh, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnRefresh, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnRefresh, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnRefresh, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnRefresh, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnRefresh, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnRefresh, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnRefresh, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnRefresh, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnRefresh, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnRefresh, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnRefresh, RiverControl.RiverButton).SetYGap = 0
        Me.btnRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = " "
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.Location = New System.Drawing.Point(528, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 32)
        Me.Label13.TabIndex = 9
        Me.btnMemberRemoveAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnMemberRemoveAll.fnHelpButton = False
        Me.btnMemberRemoveAll.fnRightPadding = 0
        Me.btnMemberRemoveAll.fnSoftButton = True
        Me.btnMemberRemoveAll.Location = New System.Drawing.Point(368, 8)
        Me.btnMemberRemoveAll.Name = "btnMemberRemoveAll"
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnMemberRemoveAll, RiverControl.RiverButton).SetYGap = 0
        Me.btnMemberRemoveAll.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberRemoveAll.TabIndex = 7
        Me.btnMemberRemoveAll.Text = "일괄 삭제"
        Me.btnMemberModifyAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnMemberModifyAll.fnHelpButton = False
        Me.btnMemberModifyAll.fnRightPadding = 0
        Me.btnMemberModifyAll.fnSoftButton = True
        Me.btnMemberModifyAll.Location = New System.Drawing.Point(288, 8)
        Me.btnMemberModifyAll.Name = "btnMemberModifyAll"
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetFocusMark = True
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetImageXGap = 0
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetImageYGap = 0
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetLeftRounding = True
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetOnOff = True
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetRightRounding = True
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetSubTextMode = False
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetXGap = 0
        CType(Me.btnMemberModifyAll, RiverControl.RiverButton).SetYGap = 0
        Me.btnMemberModifyAll.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberModifyAll.TabIndex = 6
        Me.btnMemberModifyAll.Text = "일괄 수정"
        Me.btnMemberExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Center
        Me.btnMemberExcel.fnHelpButton = False
        Me.btnMemberExcel.fnRightPadding = 0
        Me.btnMemberExcel.fnSoftButton = True
        Me.btnMemberExcel.Location = New System.Drawing.Point(624, 8)
        Me.btnMemberExcel.Name = "btnMemberExcel"
        CType(Me.btnMemberExcel, RiverControl.RiverButton).SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.L7Basic

    End Sub

End Class
