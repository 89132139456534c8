<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberInfo
    Inherits System.Windows.Forms.UserControl

    'Usercontrol은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfo))
        Me.pnlListSize = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtMemberExcelAdd = New System.Windows.Forms.Label()
        Me.btnMemberExcelAdd = New System.Windows.Forms.Label()
        Me.txtListColumnModify = New System.Windows.Forms.Label()
        Me.btnListColumnModify = New System.Windows.Forms.Label()
        Me.txtMemberCount = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.chMemberNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNickName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberGroup = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGender = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAgeRange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMobile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTelNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberAddr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEtcInfo1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEtcInfo2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCompanyTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chJobPart = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chJobPosition = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProductName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPayDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRemainCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAttend = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPoint = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCarNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRegDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.BackgroundWorkerList = New System.ComponentModel.BackgroundWorker()
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.cboSearchOption = New RiverControl.RiverCombo()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.cboProduct = New RiverControl.RiverCombo()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.btnKeywordSearch = New RiverControl.RiverButton()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMemberReserve = New RiverControl.RiverButtonTop()
        Me.btnExcel = New RiverControl.RiverButtonTop()
        Me.btnMemberAuth = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.btnMemberRefund = New RiverControl.RiverButtonTop()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnDelayAdd = New RiverControl.RiverButtonTop()
        Me.btnMemberPointAdd = New RiverControl.RiverButtonTop()
        Me.btnPaymentAdd = New RiverControl.RiverButtonTop()
        Me.btnMemberBodyAdd = New RiverControl.RiverButtonTop()
        Me.btnMemberAttend = New RiverControl.RiverButtonTop()
        Me.btnSmsSend = New RiverControl.RiverButtonTop()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnProgramAdd = New RiverControl.RiverButtonTop()
        Me.lblSep = New System.Windows.Forms.Label()
        Me.btnMemberRemove = New RiverControl.RiverButtonTop()
        Me.btnMemberModify = New RiverControl.RiverButtonTop()
        Me.btnMemberAdd = New RiverControl.RiverButtonTop()
        Me.btnRefresh = New RiverControl.RiverButtonTop()
        Me.UcMemberInfoDetail1 = New GalnoZo.ucMemberInfoDetail()
        Me.pnlListSize.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlListSize
        '
        Me.pnlListSize.Controls.Add(Me.Panel4)
        Me.pnlListSize.Controls.Add(Me.lvMember)
        Me.pnlListSize.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlListSize.Location = New System.Drawing.Point(0, 88)
        Me.pnlListSize.Name = "pnlListSize"
        Me.pnlListSize.Size = New System.Drawing.Size(456, 592)
        Me.pnlListSize.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.txtMemberExcelAdd)
        Me.Panel4.Controls.Add(Me.btnMemberExcelAdd)
        Me.Panel4.Controls.Add(Me.txtListColumnModify)
        Me.Panel4.Controls.Add(Me.btnListColumnModify)
        Me.Panel4.Controls.Add(Me.txtMemberCount)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 552)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(456, 40)
        Me.Panel4.TabIndex = 1
        '
        'txtMemberExcelAdd
        '
        Me.txtMemberExcelAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemberExcelAdd.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberExcelAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMemberExcelAdd.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberExcelAdd.ForeColor = System.Drawing.Color.White
        Me.txtMemberExcelAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberExcelAdd.Location = New System.Drawing.Point(312, 9)
        Me.txtMemberExcelAdd.Name = "txtMemberExcelAdd"
        Me.txtMemberExcelAdd.Size = New System.Drawing.Size(56, 23)
        Me.txtMemberExcelAdd.TabIndex = 8
        Me.txtMemberExcelAdd.Text = "엑셀 등록"
        Me.txtMemberExcelAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemberExcelAdd
        '
        Me.btnMemberExcelAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberExcelAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnMemberExcelAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemberExcelAdd.ForeColor = System.Drawing.Color.White
        Me.btnMemberExcelAdd.Image = My.Resources.Resources.excel
        Me.btnMemberExcelAdd.Location = New System.Drawing.Point(296, 12)
        Me.btnMemberExcelAdd.Name = "btnMemberExcelAdd"
        Me.btnMemberExcelAdd.Size = New System.Drawing.Size(16, 16)
        Me.btnMemberExcelAdd.TabIndex = 7
        Me.btnMemberExcelAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtListColumnModify
        '
        Me.txtListColumnModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtListColumnModify.BackColor = System.Drawing.Color.Transparent
        Me.txtListColumnModify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtListColumnModify.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtListColumnModify.ForeColor = System.Drawing.Color.White
        Me.txtListColumnModify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtListColumnModify.Location = New System.Drawing.Point(392, 9)
        Me.txtListColumnModify.Name = "txtListColumnModify"
        Me.txtListColumnModify.Size = New System.Drawing.Size(56, 23)
        Me.txtListColumnModify.TabIndex = 6
        Me.txtListColumnModify.Text = "컬럼 변경"
        Me.txtListColumnModify.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnListColumnModify
        '
        Me.btnListColumnModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnListColumnModify.BackColor = System.Drawing.Color.Transparent
        Me.btnListColumnModify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnListColumnModify.ForeColor = System.Drawing.Color.White
        Me.btnListColumnModify.Image = CType(resources.GetObject("btnListColumnModify.Image"), System.Drawing.Image)
        Me.btnListColumnModify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListColumnModify.Location = New System.Drawing.Point(376, 12)
        Me.btnListColumnModify.Name = "btnListColumnModify"
        Me.btnListColumnModify.Size = New System.Drawing.Size(16, 16)
        Me.btnListColumnModify.TabIndex = 2
        Me.btnListColumnModify.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberCount
        '
        Me.txtMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberCount.ForeColor = System.Drawing.Color.Gold
        Me.txtMemberCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberCount.Location = New System.Drawing.Point(40, 10)
        Me.txtMemberCount.Name = "txtMemberCount"
        Me.txtMemberCount.Size = New System.Drawing.Size(88, 23)
        Me.txtMemberCount.TabIndex = 1
        Me.txtMemberCount.Text = "0명"
        Me.txtMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "인원"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.AutoNoResult = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMemberNo, Me.chMemberName, Me.chNickName, Me.chMemberStatus, Me.chMemberGroup, Me.chGender, Me.chAgeRange, Me.chMobile, Me.chTelNum, Me.chMemberAddr, Me.chEtcInfo1, Me.chEtcInfo2, Me.chCompanyTitle, Me.chJobPart, Me.chJobPosition, Me.chProductName, Me.chPayDate, Me.chRemainCount, Me.chAttend, Me.chPoint, Me.chCarNumber, Me.chRegDate})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.fnSetCopyTF = True
        Me.lvMember.fnSetDelTF = True
        Me.lvMember.fnUseFilterTF = False
        Me.lvMember.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(0, 0)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(456, 552)
        Me.lvMember.TabIndex = 0
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'chMemberNo
        '
        Me.chMemberNo.Tag = "chMemberNo"
        Me.chMemberNo.Text = "회원번호"
        Me.chMemberNo.Width = 80
        '
        'chMemberName
        '
        Me.chMemberName.Tag = "chMemberName"
        Me.chMemberName.Text = "이름"
        Me.chMemberName.Width = 80
        '
        'chNickName
        '
        Me.chNickName.Tag = "chNickName"
        Me.chNickName.Text = "별명"
        Me.chNickName.Width = 100
        '
        'chMemberStatus
        '
        Me.chMemberStatus.Tag = "chMemberStatus"
        Me.chMemberStatus.Text = "상태"
        '
        'chMemberGroup
        '
        Me.chMemberGroup.Tag = "chMemberGroup"
        Me.chMemberGroup.Text = "그룹"
        Me.chMemberGroup.Width = 100
        '
        'chGender
        '
        Me.chGender.Tag = "chGender"
        Me.chGender.Text = "성별"
        '
        'chAgeRange
        '
        Me.chAgeRange.Tag = "chAgeRange"
        Me.chAgeRange.Text = "연령"
        '
        'chMobile
        '
        Me.chMobile.Tag = "chMobile"
        Me.chMobile.Text = "휴대폰"
        Me.chMobile.Width = 100
        '
        'chTelNum
        '
        Me.chTelNum.Tag = "chTelNum"
        Me.chTelNum.Text = "전화"
        Me.chTelNum.Width = 100
        '
        'chMemberAddr
        '
        Me.chMemberAddr.Tag = "chMemberAddr"
        Me.chMemberAddr.Text = "주소"
        Me.chMemberAddr.Width = 150
        '
        'chEtcInfo1
        '
        Me.chEtcInfo1.Tag = "chEtcInfo1"
        Me.chEtcInfo1.Text = "기타정보1"
        Me.chEtcInfo1.Width = 100
        '
        'chEtcInfo2
        '
        Me.chEtcInfo2.Tag = "chEtcInfo2"
        Me.chEtcInfo2.Text = "기타정보2"
        Me.chEtcInfo2.Width = 100
        '
        'chCompanyTitle
        '
        Me.chCompanyTitle.Tag = "chCompanyTitle"
        Me.chCompanyTitle.Text = "회사"
        Me.chCompanyTitle.Width = 100
        '
        'chJobPart
        '
        Me.chJobPart.Tag = "chJobPart"
        Me.chJobPart.Text = "부서"
        Me.chJobPart.Width = 80
        '
        'chJobPosition
        '
        Me.chJobPosition.Tag = "chJobPosition"
        Me.chJobPosition.Text = "직급"
        Me.chJobPosition.Width = 80
        '
        'chProductName
        '
        Me.chProductName.Tag = "chProductName"
        Me.chProductName.Text = "프로그램"
        Me.chProductName.Width = 100
        '
        'chPayDate
        '
        Me.chPayDate.Tag = "chPayDate"
        Me.chPayDate.Text = "만기일자"
        Me.chPayDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPayDate.Width = 100
        '
        'chRemainCount
        '
        Me.chRemainCount.Tag = "chRemainCount"
        Me.chRemainCount.Text = "남은횟수"
        Me.chRemainCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chRemainCount.Width = 80
        '
        'chAttend
        '
        Me.chAttend.Tag = "chAttend"
        Me.chAttend.Text = "출입"
        Me.chAttend.Width = 80
        '
        'chPoint
        '
        Me.chPoint.Tag = "chPoint"
        Me.chPoint.Text = "포인트"
        Me.chPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chPoint.Width = 80
        '
        'chCarNumber
        '
        Me.chCarNumber.Tag = "chCarNumber"
        Me.chCarNumber.Text = "차량"
        Me.chCarNumber.Width = 100
        '
        'chRegDate
        '
        Me.chRegDate.Tag = "chRegDate"
        Me.chRegDate.Text = "등록일자"
        Me.chRegDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chRegDate.Width = 100
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(456, 88)
        Me.Splitter1.MinExtra = 200
        Me.Splitter1.MinSize = 200
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1, 592)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'BackgroundWorkerList
        '
        Me.BackgroundWorkerList.WorkerSupportsCancellation = True
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.cboSearchOption)
        Me.pnlSearchOption.Controls.Add(Me.cboMemberStatus)
        Me.pnlSearchOption.Controls.Add(Me.cboProduct)
        Me.pnlSearchOption.Controls.Add(Me.cboUserName)
        Me.pnlSearchOption.Controls.Add(Me.btnKeywordSearch)
        Me.pnlSearchOption.Controls.Add(Me.cboMemberGroup)
        Me.pnlSearchOption.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(0, 48)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1304, 40)
        Me.pnlSearchOption.TabIndex = 1
        '
        'cboSearchOption
        '
        Me.cboSearchOption.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSearchOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchOption.fnSetDefaultTextColor = True
        Me.cboSearchOption.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSearchOption.ItemHeight = 17
        Me.cboSearchOption.Location = New System.Drawing.Point(784, 9)
        Me.cboSearchOption.Name = "cboSearchOption"
        Me.cboSearchOption.Size = New System.Drawing.Size(128, 23)
        Me.cboSearchOption.TabIndex = 6
        Me.cboSearchOption.Visible = False
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 0
        '
        'cboProduct
        '
        Me.cboProduct.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProduct.fnSetDefaultTextColor = True
        Me.cboProduct.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboProduct.ItemHeight = 17
        Me.cboProduct.Location = New System.Drawing.Point(280, 9)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(128, 23)
        Me.cboProduct.TabIndex = 2
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(416, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 3
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.BackColor = System.Drawing.Color.White
        Me.btnKeywordSearch.ForeColor = System.Drawing.Color.Black
        Me.btnKeywordSearch.Image = My.Resources.Resources.magnifier
        Me.btnKeywordSearch.Location = New System.Drawing.Point(688, 8)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FlatColor
        Me.btnKeywordSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKeywordSearch.SetFocusMark = True
        Me.btnKeywordSearch.SetImageXGap = 0
        Me.btnKeywordSearch.SetImageYGap = 0
        Me.btnKeywordSearch.SetLeftRounding = True
        Me.btnKeywordSearch.SetOnOff = True
        Me.btnKeywordSearch.SetRightRounding = True
        Me.btnKeywordSearch.SetSubTextMode = False
        Me.btnKeywordSearch.SetXGap = 0
        Me.btnKeywordSearch.SetYGap = 0
        Me.btnKeywordSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnKeywordSearch.TabIndex = 5
        Me.btnKeywordSearch.Text = "찾기"
        Me.btnKeywordSearch.UseVisualStyleBackColor = False
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 1
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(552, 9)
        Me.txtSearchKeyword.MaxLength = 40
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.SetEnterToTabTF = False
        Me.txtSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.SetInputAutoComma = False
        Me.txtSearchKeyword.SetInputDecimalPoint = False
        Me.txtSearchKeyword.SetInputMinus = False
        Me.txtSearchKeyword.SetInputNumber = False
        Me.txtSearchKeyword.SetInputPlus = False
        Me.txtSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtSearchKeyword.TabIndex = 4
        Me.txtSearchKeyword.TextDefault = "검색어"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.btnMemberReserve)
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.btnMemberAuth)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel1.Controls.Add(Me.btnMemberRefund)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.btnDelayAdd)
        Me.Panel1.Controls.Add(Me.btnMemberPointAdd)
        Me.Panel1.Controls.Add(Me.btnPaymentAdd)
        Me.Panel1.Controls.Add(Me.btnMemberBodyAdd)
        Me.Panel1.Controls.Add(Me.btnMemberAttend)
        Me.Panel1.Controls.Add(Me.btnSmsSend)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnProgramAdd)
        Me.Panel1.Controls.Add(Me.lblSep)
        Me.Panel1.Controls.Add(Me.btnMemberRemove)
        Me.Panel1.Controls.Add(Me.btnMemberModify)
        Me.Panel1.Controls.Add(Me.btnMemberAdd)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1304, 48)
        Me.Panel1.TabIndex = 0
        '
        'btnMemberReserve
        '
        Me.btnMemberReserve.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnMemberReserve.fnHelpButton = False
        Me.btnMemberReserve.fnRightPadding = 8
        Me.btnMemberReserve.fnSoftButton = True
        Me.btnMemberReserve.Location = New System.Drawing.Point(696, 8)
        Me.btnMemberReserve.Name = "btnMemberReserve"
        Me.btnMemberReserve.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberReserve.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberReserve.TabIndex = 19
        Me.btnMemberReserve.Text = "예약 등록"
        '
        'btnExcel
        '
        Me.btnExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type3
        Me.btnExcel.fnHelpButton = False
        Me.btnExcel.fnRightPadding = 8
        Me.btnExcel.fnSoftButton = True
        Me.btnExcel.Location = New System.Drawing.Point(1288, 8)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
        Me.btnExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnExcel.SetFocusMark = True
        Me.btnExcel.SetImageXGap = 0
        Me.btnExcel.SetImageYGap = 0
        Me.btnExcel.SetLeftRounding = True
        Me.btnExcel.SetOnOff = True
        Me.btnExcel.SetRightRounding = True
        Me.btnExcel.SetSubTextMode = False
        Me.btnExcel.SetXGap = 0
        Me.btnExcel.SetYGap = 0
        Me.btnExcel.Size = New System.Drawing.Size(80, 32)
        Me.btnExcel.TabIndex = 18
        Me.btnExcel.Text = "엑셀"
        '
        'btnMemberAuth
        '
        Me.btnMemberAuth.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type3
        Me.btnMemberAuth.fnHelpButton = False
        Me.btnMemberAuth.fnRightPadding = 8
        Me.btnMemberAuth.fnSoftButton = True
        Me.btnMemberAuth.Location = New System.Drawing.Point(1208, 8)
        Me.btnMemberAuth.Name = "btnMemberAuth"
        Me.btnMemberAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberAuth.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberAuth.TabIndex = 17
        Me.btnMemberAuth.Text = "회원인증"
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 32)
        Me.Label1.TabIndex = 2
        '
        'btnMemberInfoPopup
        '
        Me.btnMemberInfoPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type4
        Me.btnMemberInfoPopup.fnHelpButton = False
        Me.btnMemberInfoPopup.fnRightPadding = 0
        Me.btnMemberInfoPopup.fnSoftButton = True
        Me.btnMemberInfoPopup.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopup.Name = "btnMemberInfoPopup"
        Me.btnMemberInfoPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
        Me.btnMemberInfoPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopup.SetFocusMark = True
        Me.btnMemberInfoPopup.SetImageXGap = 0
        Me.btnMemberInfoPopup.SetImageYGap = 0
        Me.btnMemberInfoPopup.SetLeftRounding = True
        Me.btnMemberInfoPopup.SetOnOff = True
        Me.btnMemberInfoPopup.SetRightRounding = True
        Me.btnMemberInfoPopup.SetSubTextMode = False
        Me.btnMemberInfoPopup.SetXGap = 0
        Me.btnMemberInfoPopup.SetYGap = 0
        Me.btnMemberInfoPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopup.TabIndex = 1
        Me.btnMemberInfoPopup.Text = "회원정보"
        '
        'btnMemberRefund
        '
        Me.btnMemberRefund.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnMemberRefund.fnHelpButton = False
        Me.btnMemberRefund.fnRightPadding = 8
        Me.btnMemberRefund.fnSoftButton = True
        Me.btnMemberRefund.Location = New System.Drawing.Point(792, 8)
        Me.btnMemberRefund.Name = "btnMemberRefund"
        Me.btnMemberRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberRefund.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberRefund.TabIndex = 11
        Me.btnMemberRefund.Text = "회원 환불"
        '
        'Label23
        '
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(1112, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 32)
        Me.Label23.TabIndex = 15
        '
        'btnDelayAdd
        '
        Me.btnDelayAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnDelayAdd.fnHelpButton = False
        Me.btnDelayAdd.fnRightPadding = 8
        Me.btnDelayAdd.fnSoftButton = True
        Me.btnDelayAdd.Location = New System.Drawing.Point(872, 8)
        Me.btnDelayAdd.Name = "btnDelayAdd"
        Me.btnDelayAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnDelayAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnDelayAdd.TabIndex = 12
        Me.btnDelayAdd.Text = "휴식 등록"
        '
        'btnMemberPointAdd
        '
        Me.btnMemberPointAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnMemberPointAdd.fnHelpButton = False
        Me.btnMemberPointAdd.fnRightPadding = 8
        Me.btnMemberPointAdd.fnSoftButton = True
        Me.btnMemberPointAdd.Location = New System.Drawing.Point(1032, 8)
        Me.btnMemberPointAdd.Name = "btnMemberPointAdd"
        Me.btnMemberPointAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberPointAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberPointAdd.TabIndex = 14
        Me.btnMemberPointAdd.Text = "포인트"
        '
        'btnPaymentAdd
        '
        Me.btnPaymentAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnPaymentAdd.fnHelpButton = False
        Me.btnPaymentAdd.fnRightPadding = 8
        Me.btnPaymentAdd.fnSoftButton = True
        Me.btnPaymentAdd.Location = New System.Drawing.Point(536, 8)
        Me.btnPaymentAdd.Name = "btnPaymentAdd"
        Me.btnPaymentAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnPaymentAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnPaymentAdd.TabIndex = 8
        Me.btnPaymentAdd.Text = "납부 등록"
        '
        'btnMemberBodyAdd
        '
        Me.btnMemberBodyAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnMemberBodyAdd.fnHelpButton = False
        Me.btnMemberBodyAdd.fnRightPadding = 8
        Me.btnMemberBodyAdd.fnSoftButton = True
        Me.btnMemberBodyAdd.Location = New System.Drawing.Point(952, 8)
        Me.btnMemberBodyAdd.Name = "btnMemberBodyAdd"
        Me.btnMemberBodyAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberBodyAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberBodyAdd.TabIndex = 13
        Me.btnMemberBodyAdd.Text = "체력 측정"
        '
        'btnMemberAttend
        '
        Me.btnMemberAttend.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnMemberAttend.fnHelpButton = False
        Me.btnMemberAttend.fnRightPadding = 8
        Me.btnMemberAttend.fnSoftButton = True
        Me.btnMemberAttend.Location = New System.Drawing.Point(616, 8)
        Me.btnMemberAttend.Name = "btnMemberAttend"
        Me.btnMemberAttend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberAttend.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberAttend.TabIndex = 9
        Me.btnMemberAttend.Text = "출입 등록"
        '
        'btnSmsSend
        '
        Me.btnSmsSend.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type3
        Me.btnSmsSend.fnHelpButton = False
        Me.btnSmsSend.fnRightPadding = 8
        Me.btnSmsSend.fnSoftButton = True
        Me.btnSmsSend.Location = New System.Drawing.Point(1128, 8)
        Me.btnSmsSend.Name = "btnSmsSend"
        Me.btnSmsSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnSmsSend.Size = New System.Drawing.Size(80, 32)
        Me.btnSmsSend.TabIndex = 16
        Me.btnSmsSend.Text = "메시지"
        '
        'Label13
        '
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(776, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 32)
        Me.Label13.TabIndex = 10
        '
        'btnProgramAdd
        '
        Me.btnProgramAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type2
        Me.btnProgramAdd.fnHelpButton = False
        Me.btnProgramAdd.fnRightPadding = 8
        Me.btnProgramAdd.fnSoftButton = True
        Me.btnProgramAdd.Location = New System.Drawing.Point(424, 8)
        Me.btnProgramAdd.Name = "btnProgramAdd"
        Me.btnProgramAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnProgramAdd.Size = New System.Drawing.Size(112, 32)
        Me.btnProgramAdd.TabIndex = 7
        Me.btnProgramAdd.Text = "프로그램 등록"
        '
        'lblSep
        '
        Me.lblSep.Image = CType(resources.GetObject("lblSep.Image"), System.Drawing.Image)
        Me.lblSep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSep.Location = New System.Drawing.Point(408, 8)
        Me.lblSep.Name = "lblSep"
        Me.lblSep.Size = New System.Drawing.Size(16, 32)
        Me.lblSep.TabIndex = 6
        '
        'btnMemberRemove
        '
        Me.btnMemberRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type1
        Me.btnMemberRemove.fnHelpButton = False
        Me.btnMemberRemove.fnRightPadding = 8
        Me.btnMemberRemove.fnSoftButton = True
        Me.btnMemberRemove.Location = New System.Drawing.Point(328, 8)
        Me.btnMemberRemove.Name = "btnMemberRemove"
        Me.btnMemberRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
        Me.btnMemberRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberRemove.SetFocusMark = True
        Me.btnMemberRemove.SetImageXGap = 0
        Me.btnMemberRemove.SetImageYGap = 0
        Me.btnMemberRemove.SetLeftRounding = True
        Me.btnMemberRemove.SetOnOff = True
        Me.btnMemberRemove.SetRightRounding = True
        Me.btnMemberRemove.SetSubTextMode = False
        Me.btnMemberRemove.SetXGap = 0
        Me.btnMemberRemove.SetYGap = 0
        Me.btnMemberRemove.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberRemove.TabIndex = 5
        Me.btnMemberRemove.Text = "삭제"
        '
        'btnMemberModify
        '
        Me.btnMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type1
        Me.btnMemberModify.fnHelpButton = False
        Me.btnMemberModify.fnRightPadding = 8
        Me.btnMemberModify.fnSoftButton = True
        Me.btnMemberModify.Location = New System.Drawing.Point(248, 8)
        Me.btnMemberModify.Name = "btnMemberModify"
        Me.btnMemberModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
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
        Me.btnMemberModify.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberModify.TabIndex = 4
        Me.btnMemberModify.Text = "정보 수정"
        '
        'btnMemberAdd
        '
        Me.btnMemberAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type1
        Me.btnMemberAdd.fnHelpButton = False
        Me.btnMemberAdd.fnRightPadding = 8
        Me.btnMemberAdd.fnSoftButton = True
        Me.btnMemberAdd.Location = New System.Drawing.Point(168, 8)
        Me.btnMemberAdd.Name = "btnMemberAdd"
        Me.btnMemberAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
        Me.btnMemberAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAdd.SetFocusMark = True
        Me.btnMemberAdd.SetImageXGap = 0
        Me.btnMemberAdd.SetImageYGap = 0
        Me.btnMemberAdd.SetLeftRounding = True
        Me.btnMemberAdd.SetOnOff = True
        Me.btnMemberAdd.SetRightRounding = True
        Me.btnMemberAdd.SetSubTextMode = False
        Me.btnMemberAdd.SetXGap = 0
        Me.btnMemberAdd.SetYGap = 0
        Me.btnMemberAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberAdd.TabIndex = 3
        Me.btnMemberAdd.Text = "회원 등록"
        '
        'btnRefresh
        '
        Me.btnRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Type4
        Me.btnRefresh.fnHelpButton = False
        Me.btnRefresh.fnRightPadding = 0
        Me.btnRefresh.fnSoftButton = True
        Me.btnRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.VistaColor
        Me.btnRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefresh.SetFocusMark = True
        Me.btnRefresh.SetImageXGap = 0
        Me.btnRefresh.SetImageYGap = 0
        Me.btnRefresh.SetLeftRounding = True
        Me.btnRefresh.SetOnOff = True
        Me.btnRefresh.SetRightRounding = True
        Me.btnRefresh.SetSubTextMode = False
        Me.btnRefresh.SetXGap = 0
        Me.btnRefresh.SetYGap = 0
        Me.btnRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = " "
        '
        'UcMemberInfoDetail1
        '
        Me.UcMemberInfoDetail1.BackColor = System.Drawing.Color.White
        Me.UcMemberInfoDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcMemberInfoDetail1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcMemberInfoDetail1.Location = New System.Drawing.Point(457, 88)
        Me.UcMemberInfoDetail1.Name = "UcMemberInfoDetail1"
        Me.UcMemberInfoDetail1.Size = New System.Drawing.Size(847, 592)
        Me.UcMemberInfoDetail1.TabIndex = 4
        '
        'ucMemberInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.UcMemberInfoDetail1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlListSize)
        Me.Controls.Add(Me.pnlSearchOption)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucMemberInfo"
        Me.Size = New System.Drawing.Size(1304, 680)
        Me.pnlListSize.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.pnlSearchOption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnlSearchOption As Panel
    Friend WithEvents btnKeywordSearch As RiverControl.RiverButton
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents txtSearchKeyword As RiverControl.RiverTextBox
    Public WithEvents Panel1 As Panel
    Public WithEvents Label13 As Label
    Public WithEvents btnProgramAdd As RiverControl.RiverButtonTop
    Public WithEvents btnMemberRemove As RiverControl.RiverButtonTop
    Public WithEvents btnMemberModify As RiverControl.RiverButtonTop
    Public WithEvents btnMemberAdd As RiverControl.RiverButtonTop
    Public WithEvents lblSep As Label
    Friend WithEvents pnlListSize As Panel
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents chMemberName As ColumnHeader
    Friend WithEvents chNickName As ColumnHeader
    Friend WithEvents chMemberGroup As ColumnHeader
    Friend WithEvents chGender As ColumnHeader
    Friend WithEvents chAgeRange As ColumnHeader
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents BackgroundWorkerList As System.ComponentModel.BackgroundWorker
    Public WithEvents btnSmsSend As RiverControl.RiverButtonTop
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtMemberCount As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents chMobile As ColumnHeader
    Friend WithEvents btnListColumnModify As Label
    Friend WithEvents chTelNum As ColumnHeader
    Friend WithEvents chEtcInfo1 As ColumnHeader
    Friend WithEvents chEtcInfo2 As ColumnHeader
    Friend WithEvents chCompanyTitle As ColumnHeader
    Friend WithEvents chJobPart As ColumnHeader
    Friend WithEvents chJobPosition As ColumnHeader
    Friend WithEvents chProductName As ColumnHeader
    Friend WithEvents chPayDate As ColumnHeader
    Friend WithEvents chAttend As ColumnHeader
    Friend WithEvents chPoint As ColumnHeader
    Friend WithEvents chCarNumber As ColumnHeader
    Friend WithEvents chRegDate As ColumnHeader
    Public WithEvents btnRefresh As RiverControl.RiverButtonTop
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents cboProduct As RiverControl.RiverCombo
    Public WithEvents btnMemberBodyAdd As RiverControl.RiverButtonTop
    Public WithEvents btnMemberAttend As RiverControl.RiverButtonTop
    Friend WithEvents cboMemberStatus As RiverControl.RiverCombo
    Friend WithEvents cboSearchOption As RiverControl.RiverCombo
    Friend WithEvents chMemberNo As ColumnHeader
    Friend WithEvents chMemberStatus As ColumnHeader
    Public WithEvents btnPaymentAdd As RiverControl.RiverButtonTop
    Public WithEvents btnMemberPointAdd As RiverControl.RiverButtonTop
    Public WithEvents Label23 As Label
    Public WithEvents btnDelayAdd As RiverControl.RiverButtonTop
    Public WithEvents btnMemberRefund As RiverControl.RiverButtonTop
    Friend WithEvents UcMemberInfoDetail1 As ucMemberInfoDetail
    Public WithEvents Label1 As Label
    Public WithEvents btnMemberInfoPopup As RiverControl.RiverButtonTop
    Public WithEvents btnMemberAuth As RiverControl.RiverButtonTop
    Public WithEvents btnExcel As RiverControl.RiverButtonTop
    Friend WithEvents txtMemberExcelAdd As Label
    Friend WithEvents btnMemberExcelAdd As Label
    Friend WithEvents txtListColumnModify As Label
    Public WithEvents btnMemberReserve As RiverControl.RiverButtonTop
    Friend WithEvents chMemberAddr As ColumnHeader
    Friend WithEvents chRemainCount As ColumnHeader
End Class
