Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnMemberCoachingRemove = New RiverControl.RiverButton()
        Me.btnMemberCoachingModify = New RiverControl.RiverButton()
        Me.lvMemberInfoCoaching = New RiverControl.RiverLsitView()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberDelay = New System.Windows.Forms.TabPage()
        Me.btnMemberDelayExcel = New RiverControl.RiverButton()
        Me.btnMemberDelayRemove = New RiverControl.RiverButton()
        Me.btnMemberDelayModify = New RiverControl.RiverButton()
        Me.lvMemberInfoDelay = New RiverControl.RiverLsitView()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberBody = New System.Windows.Forms.TabPage()
        Me.btnMemberBodyExcel = New RiverControl.RiverButton()
        Me.btnMemberBodyRemove = New RiverControl.RiverButton()
        Me.btnMemberBodyModify = New RiverControl.RiverButton()
        Me.lvMemberInfoBody = New RiverControl.RiverLsitView()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberPoint = New System.Windows.Forms.TabPage()
        Me.btnMemberPointExcel = New RiverControl.RiverButton()
        Me.btnMemberPointRemove = New RiverControl.RiverButton()
        Me.btnMemberPointModify = New RiverControl.RiverButton()
        Me.lvMemberInfoPoint = New RiverControl.RiverLsitView()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberSms = New System.Windows.Forms.TabPage()
        Me.btnMemberSmsDetail = New RiverControl.RiverButton()
        Me.lvMemberInfoSms = New RiverControl.RiverLsitView()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.txtMemberKey = New System.Windows.Forms.Label()
        Me.pnlCompanyInfo = New System.Windows.Forms.Panel()
        Me.btnCallCompanyTel = New RiverControl.RiverButton()
        Me.txtCompanyTel = New RiverControl.RiverTextBox()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.txtCompanyFax = New RiverControl.RiverTextBox()
        Me.txtCompanyAddr = New RiverControl.RiverTextBox()
        Me.txtJobPart = New RiverControl.RiverTextBox()
        Me.txtJobPosition = New RiverControl.RiverTextBox()
        Me.txtJobName = New RiverControl.RiverTextBox()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.RiverButton3 = New RiverControl.RiverButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RiverPanel8 = New RiverControl.RiverPanel()
        Me.stMemberInfoProgram = New RiverControl.rcStatusLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnMemberProgramPrint = New RiverControl.RiverButton()
        Me.chkMemberInfoProgram = New RiverControl.rcCheckBox()
        Me.btnCallTel = New RiverControl.RiverButton()
        Me.btnCallMobile1 = New RiverControl.RiverButton()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.stMemberInfoPayment = New RiverControl.rcStatusLabel()
        Me.btnMemberPaymentPrint = New RiverControl.RiverButton()
        Me.chkMemberPaymentDate = New RiverControl.rcCheckBox()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.stMemberInfoAttend = New RiverControl.rcStatusLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnMemberAttendPrint = New RiverControl.RiverButton()
        Me.btnMemberAttendExcel = New RiverControl.RiverButton()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.stMemberInfoLocker = New RiverControl.rcStatusLabel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnMemberLockerPrint = New RiverControl.RiverButton()
        Me.btnMemberLockerExccel = New RiverControl.RiverButton()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.stMemberInfoWear = New RiverControl.rcStatusLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnMemberWearPrint = New RiverControl.RiverButton()
        Me.btnMemberWearExcel = New RiverControl.RiverButton()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.stMemberInfoCoaching = New RiverControl.rcStatusLabel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnMemberCoachingPrint = New RiverControl.RiverButton()
        Me.btnMemberCoachingExcel = New RiverControl.RiverButton()
        Me.RiverPanel6 = New RiverControl.RiverPanel()
        Me.stMemberInfoDelay = New RiverControl.rcStatusLabel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.btnMemberDelayPrint = New RiverControl.RiverButton()
        Me.chkMemberDelayDate = New RiverControl.rcCheckBox()
        Me.RiverPanel7 = New RiverControl.RiverPanel()
        Me.stMemberInfoBody = New RiverControl.rcStatusLabel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnMemberBodyPrint = New RiverControl.RiverButton()
        Me.chkMemberBodyDate = New RiverControl.rcCheckBox()
        Me.RiverPanel9 = New RiverControl.RiverPanel()
        Me.stMemberInfoPoint = New RiverControl.rcStatusLabel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.btnMemberPointPrint = New RiverControl.RiverButton()
        Me.chkMemberInfoPoint = New RiverControl.rcCheckBox()
        Me.RiverPanel11 = New RiverControl.RiverPanel()
        Me.stMemberInfoSms = New RiverControl.rcStatusLabel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.btnMemberSmsPrint = New RiverControl.RiverButton()
        Me.btnMemberSmsExcel = New RiverControl.RiverButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.btnMemberProgramAdd = New RiverControl.RiverButton()
        Me.btnMemberPaymentAdd = New RiverControl.RiverButton()
        Me.btnMemberAttendAdd = New RiverControl.RiverButton()
        Me.btnMemberDelayAdd = New RiverControl.RiverButton()
        Me.btnMemberBodyAdd = New RiverControl.RiverButton()
        Me.btnMemberPointAdd2 = New RiverControl.RiverButton()
        Me.dtpMemberProgramDate = New RiverControl.rcDateTermSearch()
        Me.dtpMemberPaymentDate = New RiverControl.rcDateTermSearch()
        Me.dtpAttendDate = New RiverControl.rcDateTermSearch()
        Me.dtpMemberDelayDate = New RiverControl.rcDateTermSearch()
        Me.dtpMemberBodyDate = New RiverControl.rcDateTermSearch()
        Me.dtpMemberInfoPoint = New RiverControl.rcDateTermSearch()
        Me.dtpMemberSmsDate = New RiverControl.rcDateTermSearch()
        Me.RiverButton1 = New RiverControl.RiverButton()
        Me.pnlDetail = New System.Windows.Forms.Panel()
        Me.tabMemberTalk = New System.Windows.Forms.TabPage()
        Me.RiverPanel12 = New RiverControl.RiverPanel()
        Me.lvMemberInfoTalk = New RiverControl.RiverLsitView()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.stMemberInfoTalk = New RiverControl.rcStatusLabel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.dtpMemberInfoTalk = New RiverControl.rcDateTermSearch()
        Me.btnMemberTalkPrint = New RiverControl.RiverButton()
        Me.btnMemberTalkExcel = New RiverControl.RiverButton()
        Me.btnMemberTalkDetail = New RiverControl.RiverButton()
        Me.tabMemberCall = New System.Windows.Forms.TabPage()
        Me.RiverPanel13 = New RiverControl.RiverPanel()
        Me.lvMemberInfoCall = New RiverControl.RiverLsitView()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.txtMemberMemo = New RiverControl.RiverTextBox()
        Me.RiverPanel10 = New RiverControl.RiverPanel()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.btnMemberPhotoRemove = New System.Windows.Forms.Label()
        Me.btnMemberPhotoModify = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMemberNo = New RiverControl.RiverTextBox()
        Me.txtNickName = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGenderAge = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMemberGroup = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserName = New RiverControl.RiverTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtMemberStatus = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFaxNum = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTelNum = New RiverControl.RiverTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMobile1 = New RiverControl.RiverTextBox()
        Me.txtWearInfo = New RiverControl.RiverTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnMemberPointAdd = New RiverControl.RiverButton()
        Me.btnCardModify = New RiverControl.RiverButton()
        Me.lblLockerInfo = New System.Windows.Forms.Label()
        Me.txtLockerInfo = New RiverControl.RiverTextBox()
        Me.lblCardNumber = New System.Windows.Forms.Label()
        Me.txtCardNumber = New RiverControl.RiverTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtMemberPoint = New RiverControl.RiverTextBox()
        Me.txtEmail = New RiverControl.RiverTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtHomepage = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBirthday = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtWeddingDay = New RiverControl.RiverTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtRegReason = New RiverControl.RiverTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtAdverChannel = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCarInfo = New RiverControl.RiverTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnMapView = New RiverControl.RiverButton()
        Me.txtMemberAddr = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSmsTF = New RiverControl.RiverButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnHomepageView = New RiverControl.RiverButton()
        Me.txtEtcInfo1 = New RiverControl.RiverTextBox()
        Me.lblEtc1 = New System.Windows.Forms.Label()
        Me.txtEtcInfo2 = New RiverControl.RiverTextBox()
        Me.lblEtc2 = New System.Windows.Forms.Label()
        Me.txtBodyCheckDay = New RiverControl.RiverTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtEndDate = New RiverControl.RiverTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtRegDate = New RiverControl.RiverTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtProgramPeriod = New RiverControl.RiverTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMemberPaySum = New RiverControl.RiverTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.imgAttend = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAttendWeek = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSummary = New System.Windows.Forms.TabPage()
        Me.pnlSummaryProgram = New RiverControl.RiverPanel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblSummaryProgram = New System.Windows.Forms.Label()
        Me.txtSummaryRecentPay = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSummaryProgramName = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtSummaryProgramEndDate = New System.Windows.Forms.Label()
        Me.pnlSummaryCoaching = New RiverControl.RiverPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTodayHealth = New RiverControl.RiverTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSummaryTodayOut = New System.Windows.Forms.Label()
        Me.lblSummaryCoaching = New System.Windows.Forms.Label()
        Me.txtSummaryTodayIn = New System.Windows.Forms.Label()
        Me.pnlSummaryAttend = New RiverControl.RiverPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.imgAttSum = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.imgAttSat = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.imgAttFri = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.imgAttThu = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.imgAttWed = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.imgAttTue = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.imgAttMon = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.imgAttSun = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblSummaryAttend = New System.Windows.Forms.Label()
        Me.tabMemberProgram = New System.Windows.Forms.TabPage()
        Me.btnMemberProgramExcel = New RiverControl.RiverButton()
        Me.btnMemberProgramRemove = New RiverControl.RiverButton()
        Me.btnMemberProgramModify = New RiverControl.RiverButton()
        Me.lvMemberInfoProgram = New RiverControl.RiverLsitView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberPayment = New System.Windows.Forms.TabPage()
        Me.btnMemberPaymentExcel = New RiverControl.RiverButton()
        Me.btnMemberPaymentRemove = New RiverControl.RiverButton()
        Me.btnMemberPaymentModify = New RiverControl.RiverButton()
        Me.lvMemberInfoPayment = New RiverControl.RiverLsitView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberAttend = New System.Windows.Forms.TabPage()
        Me.btnMemberAttendRemove = New RiverControl.RiverButton()
        Me.btnMemberAttendModify = New RiverControl.RiverButton()
        Me.rsAttendView = New RiverControl.rcSwitch()
        Me.calMemberAttend = New RiverControl.rcCalendar()
        Me.lvMemberInfoAttend = New RiverControl.RiverLsitView()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberLocker = New System.Windows.Forms.TabPage()
        Me.btnMemberLockerRefund = New RiverControl.RiverButton()
        Me.btnMemberLockerAdd = New RiverControl.RiverButton()
        Me.btnMemberLockerRemove = New RiverControl.RiverButton()
        Me.btnMemberLockerModify = New RiverControl.RiverButton()
        Me.lvMemberInfoLocker = New RiverControl.RiverLsitView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberWear = New System.Windows.Forms.TabPage()
        Me.btnMemberWearRefund = New RiverControl.RiverButton()
        Me.btnMemberWearAdd = New RiverControl.RiverButton()
        Me.btnMemberWearRemove = New RiverControl.RiverButton()
        Me.btnMemberWearModify = New RiverControl.RiverButton()
        Me.lvMemberInfoWear = New RiverControl.RiverLsitView()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberCoaching = New System.Windows.Forms.TabPage()
        Me.btnMemberCoachingInit = New RiverControl.RiverButton()
        Me.btnMemberCoachingAddAll = New RiverControl.RiverButton()
        Me.btnMemberCoachingAdd = New RiverControl.RiverButton()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.stMemberInfoCall = New RiverControl.rcStatusLabel()
        Me.dtpMemberCallDate = New RiverControl.rcDateTermSearch()
        Me.btnMemberCallPrint = New RiverControl.RiverButton()
        Me.btnMemberCallExcel = New RiverControl.RiverButton()
        Me.btnMemberCallModify = New RiverControl.RiverButton()
        Me.btnFaxSend = New RiverControl.RiverButton()
        Me.btnFaxSendCompany = New RiverControl.RiverButton()
        Me.pnlMemberMemoModify = New RiverControl.RiverPanel()
        Me.txtMemoStatus = New System.Windows.Forms.Label()
        Me.btnMemoSave = New RiverControl.RiverButton()
        Me.pnlMemberMemo = New RiverControl.RiverPanel()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.tabMemberReserve = New System.Windows.Forms.TabPage()
        Me.RiverPanel14 = New RiverControl.RiverPanel()
        Me.lvMemberInfoReserve = New RiverControl.RiverLsitView()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.stMemberInfoReserve = New RiverControl.rcStatusLabel()
        Me.dtpMemberReserveDate = New RiverControl.rcDateTermSearch()
        Me.btnMemberReserveAdd = New RiverControl.RiverButton()
        Me.btnMemberReservePrint = New RiverControl.RiverButton()
        Me.btnMemberReserveExcel = New RiverControl.RiverButton()
        Me.chkMemberReserveDate = New RiverControl.rcCheckBox()
        Me.btnMemberReserveRemove = New RiverControl.RiverButton()
        Me.btnMemberReserveModify = New RiverControl.RiverButton()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtSummaryUncollect = New System.Windows.Forms.Label()
        Me.UcMemberPhoto1 = New GalnoZo.ucMemberPhoto()
        Me.btnMemberProgramTransfer = New RiverControl.RiverButton()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.btnDetail = New RiverControl.RiverButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.tabMemberDelay.SuspendLayout()
        Me.tabMemberBody.SuspendLayout()
        Me.tabMemberPoint.SuspendLayout()
        Me.tabMemberSms.SuspendLayout()
        Me.pnlCompanyInfo.SuspendLayout()
        Me.RiverPanel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.RiverPanel3.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.RiverPanel4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.RiverPanel5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.RiverPanel6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.RiverPanel7.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.RiverPanel9.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.RiverPanel11.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        Me.tabMemberTalk.SuspendLayout()
        Me.RiverPanel12.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.tabMemberCall.SuspendLayout()
        Me.RiverPanel13.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.RiverPanel10.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.pnlSummaryProgram.SuspendLayout()
        Me.pnlSummaryCoaching.SuspendLayout()
        Me.pnlSummaryAttend.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tabMemberProgram.SuspendLayout()
        Me.tabMemberPayment.SuspendLayout()
        Me.tabMemberAttend.SuspendLayout()
        Me.tabMemberLocker.SuspendLayout()
        Me.tabMemberWear.SuspendLayout()
        Me.tabMemberCoaching.SuspendLayout()
        Me.pnlMemberMemoModify.SuspendLayout()
        Me.pnlMemberMemo.SuspendLayout()
        Me.tabMemberReserve.SuspendLayout()
        Me.RiverPanel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBase
        '
        Me.pnlBase.BackColor = System.Drawing.Color.White
        Me.pnlBase.Controls.Add(Me.pnlMemberMemo)
        Me.pnlBase.Controls.Add(Me.pnlMemberMemoModify)
        Me.pnlBase.Controls.Add(Me.pnlCompanyInfo)
        Me.pnlBase.Controls.Add(Me.btnCallTel)
        Me.pnlBase.Controls.Add(Me.btnCallMobile1)
        Me.pnlBase.Controls.Add(Me.RiverButton1)
        Me.pnlBase.Controls.Add(Me.RiverPanel10)
        Me.pnlBase.Controls.Add(Me.btnMemberPhotoRemove)
        Me.pnlBase.Controls.Add(Me.btnMemberPhotoModify)
        Me.pnlBase.Controls.Add(Me.Label9)
        Me.pnlBase.Controls.Add(Me.txtMemberNo)
        Me.pnlBase.Controls.Add(Me.txtNickName)
        Me.pnlBase.Controls.Add(Me.Label1)
        Me.pnlBase.Controls.Add(Me.txtGenderAge)
        Me.pnlBase.Controls.Add(Me.Label3)
        Me.pnlBase.Controls.Add(Me.txtMemberGroup)
        Me.pnlBase.Controls.Add(Me.Label4)
        Me.pnlBase.Controls.Add(Me.txtUserName)
        Me.pnlBase.Controls.Add(Me.Label30)
        Me.pnlBase.Controls.Add(Me.txtMemberStatus)
        Me.pnlBase.Controls.Add(Me.Label21)
        Me.pnlBase.Controls.Add(Me.Label7)
        Me.pnlBase.Controls.Add(Me.txtFaxNum)
        Me.pnlBase.Controls.Add(Me.Label5)
        Me.pnlBase.Controls.Add(Me.txtTelNum)
        Me.pnlBase.Controls.Add(Me.Label6)
        Me.pnlBase.Controls.Add(Me.txtMobile1)
        Me.pnlBase.Controls.Add(Me.txtWearInfo)
        Me.pnlBase.Controls.Add(Me.Label20)
        Me.pnlBase.Controls.Add(Me.btnMemberPointAdd)
        Me.pnlBase.Controls.Add(Me.btnCardModify)
        Me.pnlBase.Controls.Add(Me.lblLockerInfo)
        Me.pnlBase.Controls.Add(Me.txtLockerInfo)
        Me.pnlBase.Controls.Add(Me.lblCardNumber)
        Me.pnlBase.Controls.Add(Me.txtCardNumber)
        Me.pnlBase.Controls.Add(Me.Label18)
        Me.pnlBase.Controls.Add(Me.txtMemberPoint)
        Me.pnlBase.Controls.Add(Me.txtEmail)
        Me.pnlBase.Controls.Add(Me.Label10)
        Me.pnlBase.Controls.Add(Me.txtHomepage)
        Me.pnlBase.Controls.Add(Me.Label11)
        Me.pnlBase.Controls.Add(Me.txtBirthday)
        Me.pnlBase.Controls.Add(Me.Label14)
        Me.pnlBase.Controls.Add(Me.txtWeddingDay)
        Me.pnlBase.Controls.Add(Me.Label27)
        Me.pnlBase.Controls.Add(Me.txtRegReason)
        Me.pnlBase.Controls.Add(Me.Label15)
        Me.pnlBase.Controls.Add(Me.txtAdverChannel)
        Me.pnlBase.Controls.Add(Me.Label8)
        Me.pnlBase.Controls.Add(Me.txtCarInfo)
        Me.pnlBase.Controls.Add(Me.Label28)
        Me.pnlBase.Controls.Add(Me.btnMapView)
        Me.pnlBase.Controls.Add(Me.txtMemberAddr)
        Me.pnlBase.Controls.Add(Me.Label2)
        Me.pnlBase.Controls.Add(Me.txtSmsTF)
        Me.pnlBase.Controls.Add(Me.Label12)
        Me.pnlBase.Controls.Add(Me.btnHomepageView)
        Me.pnlBase.Controls.Add(Me.txtEtcInfo1)
        Me.pnlBase.Controls.Add(Me.lblEtc1)
        Me.pnlBase.Controls.Add(Me.txtEtcInfo2)
        Me.pnlBase.Controls.Add(Me.lblEtc2)
        Me.pnlBase.Controls.Add(Me.txtBodyCheckDay)
        Me.pnlBase.Controls.Add(Me.Label16)
        Me.pnlBase.Controls.Add(Me.txtEndDate)
        Me.pnlBase.Controls.Add(Me.Label13)
        Me.pnlBase.Controls.Add(Me.txtRegDate)
        Me.pnlBase.Controls.Add(Me.Label17)
        Me.pnlBase.Controls.Add(Me.txtProgramPeriod)
        Me.pnlBase.Controls.Add(Me.Label22)
        Me.pnlBase.Controls.Add(Me.txtMemberPaySum)
        Me.pnlBase.Controls.Add(Me.Label19)
        Me.pnlBase.Controls.Add(Me.btnFaxSend)
        Me.pnlBase.Controls.Add(Me.UcMemberPhoto1)
        Me.pnlBase.Controls.Add(Me.ProgressBar1)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(1024, 440)
        Me.pnlBase.TabIndex = 0
        Me.RiverPanel10.Controls.Add(Me.txtMemberKey)
        '
        'txtMemberKey
        '
        Me.txtMemberKey.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMemberKey.Location = New System.Drawing.Point(134, 1)
        Me.txtMemberKey.Name = "txtMemberKey"
        Me.txtMemberKey.Size = New System.Drawing.Size(56, 39)
        Me.txtMemberKey.TabIndex = 1
        Me.txtMemberKey.Text = ""
        Me.txtMemberKey.ForeColor = System.Drawing.Color.Silver
        Me.txtMemberKey.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'btnCallMobile1
        '
        Me.btnCallMobile1.BackColor = System.Drawing.Color.White
        Me.btnCallMobile1.ForeColor = System.Drawing.Color.Black
        Me.btnCallMobile1.Location = New System.Drawing.Point(696, 8)
        Me.btnCallMobile1.Name = "btnCallMobile1"
        Me.btnCallMobile1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnCallMobile1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallMobile1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallMobile1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallMobile1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallMobile1.SetFocusMark = True
        Me.btnCallMobile1.SetLeftRounding = True
        Me.btnCallMobile1.SetOnOff = True
        Me.btnCallMobile1.SetRightRounding = True
        Me.btnCallMobile1.Size = New System.Drawing.Size(48, 24)
        Me.btnCallMobile1.TabIndex = 0
        Me.btnCallMobile1.Text = "전화"
        Me.btnCallMobile1.UseVisualStyleBackColor = False
        '
        'btnCallTel
        '
        Me.btnCallTel.BackColor = System.Drawing.Color.White
        Me.btnCallTel.ForeColor = System.Drawing.Color.Black
        Me.btnCallTel.Location = New System.Drawing.Point(696, 40)
        Me.btnCallTel.Name = "btnCallTel"
        Me.btnCallTel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnCallTel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallTel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallTel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallTel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallTel.SetFocusMark = True
        Me.btnCallTel.SetLeftRounding = True
        Me.btnCallTel.SetOnOff = True
        Me.btnCallTel.SetRightRounding = True
        Me.btnCallTel.Size = New System.Drawing.Size(48, 24)
        Me.btnCallTel.TabIndex = 0
        Me.btnCallTel.Text = "전화"
        Me.btnCallTel.UseVisualStyleBackColor = False
        '
        'btnFaxSend
        '
        Me.btnFaxSend.BackColor = System.Drawing.Color.White
        Me.btnFaxSend.ForeColor = System.Drawing.Color.Black
        Me.btnFaxSend.Location = New System.Drawing.Point(696, 72)
        Me.btnFaxSend.Name = "btnFaxSend"
        Me.btnFaxSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnFaxSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxSend.SetFocusMark = True
        Me.btnFaxSend.SetLeftRounding = True
        Me.btnFaxSend.SetOnOff = True
        Me.btnFaxSend.SetRightRounding = True
        Me.btnFaxSend.Size = New System.Drawing.Size(48, 24)
        Me.btnFaxSend.TabIndex = 0
        Me.btnFaxSend.Text = "팩스"
        Me.btnFaxSend.UseVisualStyleBackColor = False
        '
        'RiverButton1
        '
        Me.RiverButton1.BackColor = System.Drawing.Color.White
        Me.RiverButton1.ForeColor = System.Drawing.Color.Black
        Me.RiverButton1.Location = New System.Drawing.Point(696, 104)
        Me.RiverButton1.Name = "RiverButton1"
        Me.RiverButton1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.RiverButton1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.RiverButton1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RiverButton1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RiverButton1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.RiverButton1.SetFocusMark = True
        Me.RiverButton1.SetLeftRounding = True
        Me.RiverButton1.SetOnOff = True
        Me.RiverButton1.SetRightRounding = True
        Me.RiverButton1.Size = New System.Drawing.Size(48, 24)
        Me.RiverButton1.TabIndex = 0
        Me.RiverButton1.Text = ""
        Me.RiverButton1.UseVisualStyleBackColor = False
        Me.RiverButton1.Visible = False
        '
        'pnlCompanyInfo
        '
        Me.pnlCompanyInfo.BackColor = System.Drawing.Color.White
        Me.pnlCompanyInfo.Controls.Add(Me.RcDottedLine1)
        Me.pnlCompanyInfo.Controls.Add(Me.Label50)
        Me.pnlCompanyInfo.Controls.Add(Me.txtJobName)
        Me.pnlCompanyInfo.Controls.Add(Me.Label53)
        Me.pnlCompanyInfo.Controls.Add(Me.txtJobPart)
        Me.pnlCompanyInfo.Controls.Add(Me.Label54)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyTel)
        Me.pnlCompanyInfo.Controls.Add(Me.btnCallCompanyTel)
        Me.pnlCompanyInfo.Controls.Add(Me.Label51)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyTitle)
        Me.pnlCompanyInfo.Controls.Add(Me.Label52)
        Me.pnlCompanyInfo.Controls.Add(Me.txtJobPosition)
        Me.pnlCompanyInfo.Controls.Add(Me.Label55)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyFax)
        Me.pnlCompanyInfo.Controls.Add(Me.btnFaxSendCompany)
        Me.pnlCompanyInfo.Controls.Add(Me.Label56)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyAddr)
        Me.pnlCompanyInfo.Controls.Add(Me.RiverButton3)
        Me.pnlCompanyInfo.Location = New System.Drawing.Point(200, 320)
        Me.pnlCompanyInfo.Name = "pnlCompanyInfo"
        Me.pnlCompanyInfo.Size = New System.Drawing.Size(824, 120)
        Me.pnlCompanyInfo.TabIndex = 50
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 8)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(808, 8)
        Me.RcDottedLine1.TabIndex = 0
        '
        'txtJobName
        '
        Me.txtJobName.BackColor = System.Drawing.Color.White
        Me.txtJobName.ForeColor = System.Drawing.Color.Black
        Me.txtJobName.Location = New System.Drawing.Point(80, 25)
        Me.txtJobName.MaxLength = 40
        Me.txtJobName.Name = "txtJobName"
        Me.txtJobName.ReadOnly = True
        Me.txtJobName.Size = New System.Drawing.Size(136, 23)
        Me.txtJobName.TabIndex = 2
        '
        'txtJobPart
        '
        Me.txtJobPart.BackColor = System.Drawing.Color.White
        Me.txtJobPart.ForeColor = System.Drawing.Color.Black
        Me.txtJobPart.Location = New System.Drawing.Point(352, 25)
        Me.txtJobPart.MaxLength = 40
        Me.txtJobPart.Name = "txtJobPart"
        Me.txtJobPart.ReadOnly = True
        Me.txtJobPart.Size = New System.Drawing.Size(136, 23)
        Me.txtJobPart.TabIndex = 4
        '
        'txtCompanyTel
        '
        Me.txtCompanyTel.BackColor = System.Drawing.Color.White
        Me.txtCompanyTel.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTel.Location = New System.Drawing.Point(624, 25)
        Me.txtCompanyTel.MaxLength = 40
        Me.txtCompanyTel.Name = "txtCompanyTel"
        Me.txtCompanyTel.ReadOnly = True
        Me.txtCompanyTel.Size = New System.Drawing.Size(136, 23)
        Me.txtCompanyTel.TabIndex = 6
        '
        'btnCallCompanyTel
        '
        Me.btnCallCompanyTel.BackColor = System.Drawing.Color.White
        Me.btnCallCompanyTel.ForeColor = System.Drawing.Color.Black
        Me.btnCallCompanyTel.Location = New System.Drawing.Point(768, 24)
        Me.btnCallCompanyTel.Name = "btnCallCompanyTel"
        Me.btnCallCompanyTel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnCallCompanyTel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallCompanyTel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallCompanyTel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallCompanyTel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallCompanyTel.SetFocusMark = True
        Me.btnCallCompanyTel.SetLeftRounding = True
        Me.btnCallCompanyTel.SetOnOff = True
        Me.btnCallCompanyTel.SetRightRounding = True
        Me.btnCallCompanyTel.Size = New System.Drawing.Size(48, 24)
        Me.btnCallCompanyTel.TabIndex = 7
        Me.btnCallCompanyTel.Text = "전화"
        Me.btnCallCompanyTel.UseVisualStyleBackColor = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(136, 23)
        '
        'txtJobPosition
        '
        Me.txtJobPosition.BackColor = System.Drawing.Color.White
        Me.txtJobPosition.ForeColor = System.Drawing.Color.Black
        Me.txtJobPosition.Location = New System.Drawing.Point(352, 57)
        Me.txtJobPosition.MaxLength = 40
        Me.txtJobPosition.Name = "txtJobPosition"
        Me.txtJobPosition.ReadOnly = True
        Me.txtJobPosition.Size = New System.Drawing.Size(136, 23)
        Me.txtJobPosition.TabIndex = 11
        '
        'txtCompanyFax
        '
        Me.txtCompanyFax.BackColor = System.Drawing.Color.White
        Me.txtCompanyFax.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyFax.Location = New System.Drawing.Point(624, 57)
        Me.txtCompanyFax.MaxLength = 40
        Me.txtCompanyFax.Name = "txtCompanyFax"
        Me.txtCompanyFax.ReadOnly = True
        Me.txtCompanyFax.Size = New System.Drawing.Size(136, 23)
        Me.txtCompanyFax.TabIndex = 13
        '
        'btnFaxSendCompany
        '
        Me.btnFaxSendCompany.BackColor = System.Drawing.Color.White
        Me.btnFaxSendCompany.ForeColor = System.Drawing.Color.Black
        Me.btnFaxSendCompany.Location = New System.Drawing.Point(768, 56)
        Me.btnFaxSendCompany.Name = "btnFaxSendCompany"
        Me.btnFaxSendCompany.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnFaxSendCompany.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxSendCompany.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxSendCompany.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxSendCompany.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxSendCompany.SetFocusMark = True
        Me.btnFaxSendCompany.SetLeftRounding = True
        Me.btnFaxSendCompany.SetOnOff = True
        Me.btnFaxSendCompany.SetRightRounding = True
        Me.btnFaxSendCompany.Size = New System.Drawing.Size(48, 24)
        Me.btnFaxSendCompany.TabIndex = 14
        Me.btnFaxSendCompany.Text = "팩스"
        Me.btnFaxSendCompany.UseVisualStyleBackColor = False
        '
        'txtCompanyAddr
        '
        Me.txtCompanyAddr.BackColor = System.Drawing.Color.White
        Me.txtCompanyAddr.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddr.Location = New System.Drawing.Point(80, 89)
        Me.txtCompanyAddr.MaxLength = 200
        Me.txtCompanyAddr.Name = "txtCompanyAddr"
        Me.txtCompanyAddr.ReadOnly = True
        Me.txtCompanyAddr.Size = New System.Drawing.Size(680, 23)
        Me.txtCompanyAddr.TabIndex = 16
        '
        'pnlMemberMemo
        '
        Me.pnlMemberMemo.Controls.Add(Me.txtMemberMemo)
        Me.pnlMemberMemo.Location = New System.Drawing.Point(8, 184)
        Me.pnlMemberMemo.Name = "pnlMemberMemo"
        Me.pnlMemberMemo.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlMemberMemo.Size = New System.Drawing.Size(192, 112)
        Me.pnlMemberMemo.TabIndex = 20
        '
        'txtMemberMemo
        '
        Me.txtMemberMemo.BackColor = System.Drawing.Color.White
        Me.txtMemberMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMemberMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemberMemo.Location = New System.Drawing.Point(4, 4)
        Me.txtMemberMemo.MaxLength = 2000
        Me.txtMemberMemo.Multiline = True
        Me.txtMemberMemo.Name = "txtMemberMemo"
        Me.txtMemberMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemberMemo.Size = New System.Drawing.Size(184, 104)
        Me.txtMemberMemo.TabIndex = 0
        Me.txtMemberMemo.TextDefault = "메모"
        '
        'pnlMemberMemoModify
        '
        Me.pnlMemberMemoModify.Controls.Add(Me.txtMemoStatus)
        Me.pnlMemberMemoModify.Controls.Add(Me.btnMemoSave)
        Me.pnlMemberMemoModify.Location = New System.Drawing.Point(8, 184)
        Me.pnlMemberMemoModify.Name = "pnlMemberMemoModify"
        Me.pnlMemberMemoModify.Size = New System.Drawing.Size(456, 112)
        Me.pnlMemberMemoModify.TabIndex = 21
        Me.pnlMemberMemoModify.Visible = False
        '
        'txtMemoStatus
        '
        Me.txtMemoStatus.Location = New System.Drawing.Point(8, 80)
        Me.txtMemoStatus.Name = "txtMemoStatus"
        Me.txtMemoStatus.Size = New System.Drawing.Size(200, 24)
        Me.txtMemoStatus.TabIndex = 0
        Me.txtMemoStatus.Text = ""
        Me.txtMemoStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemoSave
        '
        Me.btnMemoSave.BackColor = System.Drawing.Color.White
        Me.btnMemoSave.ForeColor = System.Drawing.Color.Black
        Me.btnMemoSave.Location = New System.Drawing.Point(384, 80)
        Me.btnMemoSave.Name = "btnMemoSave"
        Me.btnMemoSave.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemoSave.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoSave.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoSave.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoSave.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoSave.SetFocusMark = True
        Me.btnMemoSave.SetLeftRounding = True
        Me.btnMemoSave.SetOnOff = True
        Me.btnMemoSave.SetRightRounding = True
        Me.btnMemoSave.Size = New System.Drawing.Size(64, 24)
        Me.btnMemoSave.TabIndex = 1
        Me.btnMemoSave.Text = "저장"
        Me.btnMemoSave.UseVisualStyleBackColor = False
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.txtJobName.TabIndex = 2
        Me.txtJobName.TextDefault = ""
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(80, 57)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.ReadOnly = True
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(136, 23)
        Me.txtCompanyTitle.TabIndex = 9
        Me.txtCompanyTitle.TextDefault = ""
        Me.Label50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Location = New System.Drawing.Point(8, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 24)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "직업"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RiverButton3.BackColor = System.Drawing.Color.White
        Me.RiverButton3.ForeColor = System.Drawing.Color.Black
        Me.RiverButton3.Location = New System.Drawing.Point(768, 88)
        Me.RiverButton3.Name = "RiverButton3"
        Me.RiverButton3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style6
        Me.RiverButton3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.RiverButton3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RiverButton3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RiverButton3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.RiverButton3.SetFocusMark = True
        Me.RiverButton3.SetImageXGap = 0
        Me.RiverButton3.SetImageYGap = 0
        Me.RiverButton3.SetLeftRounding = True
        Me.RiverButton3.SetOnOff = True
        Me.RiverButton3.SetRightRounding = True
        Me.RiverButton3.SetSubTextMode = False
        Me.RiverButton3.SetXGap = 0
        Me.RiverButton3.SetYGap = 0
        Me.RiverButton3.Size = New System.Drawing.Size(48, 24)
        Me.RiverButton3.TabIndex = 17
        Me.RiverButton3.Text = "지도"
        Me.RiverButton3.UseVisualStyleBackColor = False
        Me.Label51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label51.Location = New System.Drawing.Point(8, 56)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 24)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "회사명"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label52.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label52.ForeColor = System.Drawing.Color.DimGray
        Me.Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label52.Location = New System.Drawing.Point(280, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 24)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "직급"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label53.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label53.ForeColor = System.Drawing.Color.DimGray
        Me.Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label53.Location = New System.Drawing.Point(280, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 24)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "부서"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label54.ForeColor = System.Drawing.Color.DimGray
        Me.Label54.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label54.Location = New System.Drawing.Point(552, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(64, 24)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "직장전화"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label55.ForeColor = System.Drawing.Color.DimGray
        Me.Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label55.Location = New System.Drawing.Point(552, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(64, 24)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "직장팩스"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label56.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label56.ForeColor = System.Drawing.Color.DimGray
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label56.Location = New System.Drawing.Point(8, 88)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(64, 24)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "직장주소"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProgramPeriod.BackColor = System.Drawing.Color.White
        Me.txtProgramPeriod.ForeColor = System.Drawing.Color.Black
        Me.txtProgramPeriod.Location = New System.Drawing.Point(824, 233)
        Me.txtProgramPeriod.MaxLength = 40
        Me.txtProgramPeriod.Name = "txtProgramPeriod"
        Me.txtProgramPeriod.ReadOnly = True
        Me.txtProgramPeriod.SetBackColor = System.Drawing.Color.White
        Me.txtProgramPeriod.SetBackColorChange = True
        Me.txtProgramPeriod.SetEnterToTabTF = False
        Me.txtProgramPeriod.SetForeColor = System.Drawing.Color.Black
        Me.txtProgramPeriod.SetInputAutoComma = False
        Me.txtProgramPeriod.SetInputDecimalPoint = False
        Me.txtProgramPeriod.SetInputMinus = False
        Me.txtProgramPeriod.SetInputNumber = False
        Me.txtProgramPeriod.SetInputPlus = False
        Me.txtProgramPeriod.Size = New System.Drawing.Size(136, 23)
        Me.txtProgramPeriod.TabIndex = 58
        Me.txtProgramPeriod.TextDefault = ""
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(752, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 24)
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "운동기간"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberPaySum.BackColor = System.Drawing.Color.White
        Me.txtMemberPaySum.ForeColor = System.Drawing.Color.Black
        Me.txtMemberPaySum.Location = New System.Drawing.Point(824, 265)
        Me.txtMemberPaySum.MaxLength = 40
        Me.txtMemberPaySum.Name = "txtMemberPaySum"
        Me.txtMemberPaySum.ReadOnly = True
        Me.txtMemberPaySum.SetBackColor = System.Drawing.Color.White
        Me.txtMemberPaySum.SetBackColorChange = True
        Me.txtMemberPaySum.SetEnterToTabTF = False
        Me.txtMemberPaySum.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberPaySum.SetInputAutoComma = False
        Me.txtMemberPaySum.SetInputDecimalPoint = False
        Me.txtMemberPaySum.SetInputMinus = False
        Me.txtMemberPaySum.SetInputNumber = False
        Me.txtMemberPaySum.SetInputPlus = False
        Me.txtMemberPaySum.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberPaySum.TabIndex = 60
        Me.txtMemberPaySum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMemberPaySum.TextDefault = ""
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(752, 264)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 24)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "누적결제"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtBodyCheckDay.BackColor = System.Drawing.Color.White
        Me.txtBodyCheckDay.ForeColor = System.Drawing.Color.Black
        Me.txtBodyCheckDay.Location = New System.Drawing.Point(824, 137)
        Me.txtBodyCheckDay.MaxLength = 40
        Me.txtBodyCheckDay.Name = "txtBodyCheckDay"
        Me.txtBodyCheckDay.ReadOnly = True
        Me.txtBodyCheckDay.SetBackColor = System.Drawing.Color.White
        Me.txtBodyCheckDay.SetBackColorChange = True
        Me.txtBodyCheckDay.SetEnterToTabTF = False
        Me.txtBodyCheckDay.SetForeColor = System.Drawing.Color.Black
        Me.txtBodyCheckDay.SetInputAutoComma = False
        Me.txtBodyCheckDay.SetInputDecimalPoint = False
        Me.txtBodyCheckDay.SetInputMinus = False
        Me.txtBodyCheckDay.SetInputNumber = False
        Me.txtBodyCheckDay.SetInputPlus = False
        Me.txtBodyCheckDay.Size = New System.Drawing.Size(136, 23)
        Me.txtBodyCheckDay.TabIndex = 50
        Me.txtBodyCheckDay.TextDefault = ""
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(752, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 24)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "체력측정"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEndDate.BackColor = System.Drawing.Color.White
        Me.txtEndDate.ForeColor = System.Drawing.Color.Black
        Me.txtEndDate.Location = New System.Drawing.Point(824, 105)
        Me.txtEndDate.MaxLength = 40
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.ReadOnly = True
        Me.txtEndDate.SetBackColor = System.Drawing.Color.White
        Me.txtEndDate.SetBackColorChange = True
        Me.txtEndDate.SetEnterToTabTF = False
        Me.txtEndDate.SetForeColor = System.Drawing.Color.Black
        Me.txtEndDate.SetInputAutoComma = False
        Me.txtEndDate.SetInputDecimalPoint = False
        Me.txtEndDate.SetInputMinus = False
        Me.txtEndDate.SetInputNumber = False
        Me.txtEndDate.SetInputPlus = False
        Me.txtEndDate.Size = New System.Drawing.Size(136, 23)
        Me.txtEndDate.TabIndex = 48
        Me.txtEndDate.TextDefault = ""
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(752, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 24)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "만기일자"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRegDate.BackColor = System.Drawing.Color.White
        Me.txtRegDate.ForeColor = System.Drawing.Color.Black
        Me.txtRegDate.Location = New System.Drawing.Point(824, 73)
        Me.txtRegDate.MaxLength = 40
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.ReadOnly = True
        Me.txtRegDate.SetBackColor = System.Drawing.Color.White
        Me.txtRegDate.SetBackColorChange = True
        Me.txtRegDate.SetEnterToTabTF = False
        Me.txtRegDate.SetForeColor = System.Drawing.Color.Black
        Me.txtRegDate.SetInputAutoComma = False
        Me.txtRegDate.SetInputDecimalPoint = False
        Me.txtRegDate.SetInputMinus = False
        Me.txtRegDate.SetInputNumber = False
        Me.txtRegDate.SetInputPlus = False
        Me.txtRegDate.Size = New System.Drawing.Size(136, 23)
        Me.txtRegDate.TabIndex = 46
        Me.txtRegDate.TextDefault = ""
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(752, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 24)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "등록일자"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEtcInfo2.BackColor = System.Drawing.Color.White
        Me.txtEtcInfo2.ForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo2.Location = New System.Drawing.Point(552, 265)
        Me.txtEtcInfo2.MaxLength = 40
        Me.txtEtcInfo2.Name = "txtEtcInfo2"
        Me.txtEtcInfo2.ReadOnly = True
        Me.txtEtcInfo2.SetBackColor = System.Drawing.Color.White
        Me.txtEtcInfo2.SetBackColorChange = True
        Me.txtEtcInfo2.SetEnterToTabTF = False
        Me.txtEtcInfo2.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo2.SetInputAutoComma = False
        Me.txtEtcInfo2.SetInputDecimalPoint = False
        Me.txtEtcInfo2.SetInputMinus = False
        Me.txtEtcInfo2.SetInputNumber = False
        Me.txtEtcInfo2.SetInputPlus = False
        Me.txtEtcInfo2.Size = New System.Drawing.Size(136, 23)
        Me.txtEtcInfo2.TabIndex = 40
        Me.txtEtcInfo2.TextDefault = ""
        Me.lblEtc2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEtc2.ForeColor = System.Drawing.Color.DimGray
        Me.lblEtc2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEtc2.Location = New System.Drawing.Point(480, 264)
        Me.lblEtc2.Name = "lblEtc2"
        Me.lblEtc2.Size = New System.Drawing.Size(64, 24)
        Me.lblEtc2.TabIndex = 39
        Me.lblEtc2.Text = "기타2"
        Me.lblEtc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEtcInfo1.BackColor = System.Drawing.Color.White
        Me.txtEtcInfo1.ForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo1.Location = New System.Drawing.Point(552, 233)
        Me.txtEtcInfo1.MaxLength = 40
        Me.txtEtcInfo1.Name = "txtEtcInfo1"
        Me.txtEtcInfo1.ReadOnly = True
        Me.txtEtcInfo1.SetBackColor = System.Drawing.Color.White
        Me.txtEtcInfo1.SetBackColorChange = True
        Me.txtEtcInfo1.SetEnterToTabTF = False
        Me.txtEtcInfo1.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo1.SetInputAutoComma = False
        Me.txtEtcInfo1.SetInputDecimalPoint = False
        Me.txtEtcInfo1.SetInputMinus = False
        Me.txtEtcInfo1.SetInputNumber = False
        Me.txtEtcInfo1.SetInputPlus = False
        Me.txtEtcInfo1.Size = New System.Drawing.Size(136, 23)
        Me.txtEtcInfo1.TabIndex = 38
        Me.txtEtcInfo1.TextDefault = ""
        Me.lblEtc1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEtc1.ForeColor = System.Drawing.Color.DimGray
        Me.lblEtc1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEtc1.Location = New System.Drawing.Point(480, 232)
        Me.lblEtc1.Name = "lblEtc1"
        Me.lblEtc1.Size = New System.Drawing.Size(64, 24)
        Me.lblEtc1.TabIndex = 37
        Me.lblEtc1.Text = "기타1"
        Me.lblEtc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMapView.BackColor = System.Drawing.Color.White
        Me.btnMapView.ForeColor = System.Drawing.Color.Black
        Me.btnMapView.Location = New System.Drawing.Point(696, 296)
        Me.btnMapView.Name = "btnMapView"
        Me.btnMapView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style6
        Me.btnMapView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMapView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMapView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMapView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMapView.SetFocusMark = True
        Me.btnMapView.SetImageXGap = 0
        Me.btnMapView.SetImageYGap = 0
        Me.btnMapView.SetLeftRounding = True
        Me.btnMapView.SetOnOff = True
        Me.btnMapView.SetRightRounding = True
        Me.btnMapView.SetSubTextMode = False
        Me.btnMapView.SetXGap = 0
        Me.btnMapView.SetYGap = 0
        Me.btnMapView.Size = New System.Drawing.Size(48, 24)
        Me.btnMapView.TabIndex = 63
        Me.btnMapView.Text = "지도"
        Me.btnMapView.UseVisualStyleBackColor = False
        Me.txtMemberAddr.BackColor = System.Drawing.Color.White
        Me.txtMemberAddr.ForeColor = System.Drawing.Color.Black
        Me.txtMemberAddr.Location = New System.Drawing.Point(280, 297)
        Me.txtMemberAddr.MaxLength = 40
        Me.txtMemberAddr.Name = "txtMemberAddr"
        Me.txtMemberAddr.ReadOnly = True
        Me.txtMemberAddr.SetBackColor = System.Drawing.Color.White
        Me.txtMemberAddr.SetBackColorChange = True
        Me.txtMemberAddr.SetEnterToTabTF = False
        Me.txtMemberAddr.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberAddr.SetInputAutoComma = False
        Me.txtMemberAddr.SetInputDecimalPoint = False
        Me.txtMemberAddr.SetInputMinus = False
        Me.txtMemberAddr.SetInputNumber = False
        Me.txtMemberAddr.SetInputPlus = False
        Me.txtMemberAddr.Size = New System.Drawing.Size(408, 23)
        Me.txtMemberAddr.TabIndex = 62
        Me.txtMemberAddr.TextDefault = ""
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(208, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "주소"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSmsTF.BackColor = System.Drawing.Color.White
        Me.txtSmsTF.Enabled = False
        Me.txtSmsTF.ForeColor = System.Drawing.Color.White
        Me.txtSmsTF.Location = New System.Drawing.Point(824, 296)
        Me.txtSmsTF.Name = "txtSmsTF"
        Me.txtSmsTF.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style4
        Me.txtSmsTF.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.txtSmsTF.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtSmsTF.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtSmsTF.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtSmsTF.SetFocusMark = True
        Me.txtSmsTF.SetImageXGap = 0
        Me.txtSmsTF.SetImageYGap = 0
        Me.txtSmsTF.SetLeftRounding = True
        Me.txtSmsTF.SetOnOff = True
        Me.txtSmsTF.SetRightRounding = True
        Me.txtSmsTF.SetSubTextMode = False
        Me.txtSmsTF.SetXGap = 0
        Me.txtSmsTF.SetYGap = 0
        Me.txtSmsTF.Size = New System.Drawing.Size(64, 24)
        Me.txtSmsTF.TabIndex = 65
        Me.txtSmsTF.Text = "정보성"
        Me.txtSmsTF.UseVisualStyleBackColor = False
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(752, 296)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 24)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "수신"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHomepageView.BackColor = System.Drawing.Color.White
        Me.btnHomepageView.ForeColor = System.Drawing.Color.Black
        Me.btnHomepageView.Location = New System.Drawing.Point(696, 136)
        Me.btnHomepageView.Name = "btnHomepageView"
        Me.btnHomepageView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style6
        Me.btnHomepageView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHomepageView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHomepageView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHomepageView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHomepageView.SetFocusMark = True
        Me.btnHomepageView.SetImageXGap = 0
        Me.btnHomepageView.SetImageYGap = 0
        Me.btnHomepageView.SetLeftRounding = True
        Me.btnHomepageView.SetOnOff = True
        Me.btnHomepageView.SetRightRounding = True
        Me.btnHomepageView.SetSubTextMode = False
        Me.btnHomepageView.SetXGap = 0
        Me.btnHomepageView.SetYGap = 0
        Me.btnHomepageView.Size = New System.Drawing.Size(48, 24)
        Me.btnHomepageView.TabIndex = 32
        Me.btnHomepageView.Text = "접속"
        Me.btnHomepageView.UseVisualStyleBackColor = False
        Me.txtCarInfo.BackColor = System.Drawing.Color.White
        Me.txtCarInfo.ForeColor = System.Drawing.Color.Black
        Me.txtCarInfo.Location = New System.Drawing.Point(280, 265)
        Me.txtCarInfo.MaxLength = 40
        Me.txtCarInfo.Name = "txtCarInfo"
        Me.txtCarInfo.ReadOnly = True
        Me.txtCarInfo.SetBackColor = System.Drawing.Color.White
        Me.txtCarInfo.SetBackColorChange = True
        Me.txtCarInfo.SetEnterToTabTF = False
        Me.txtCarInfo.SetForeColor = System.Drawing.Color.Black
        Me.txtCarInfo.SetInputAutoComma = False
        Me.txtCarInfo.SetInputDecimalPoint = False
        Me.txtCarInfo.SetInputMinus = False
        Me.txtCarInfo.SetInputNumber = False
        Me.txtCarInfo.SetInputPlus = False
        Me.txtCarInfo.Size = New System.Drawing.Size(136, 23)
        Me.txtCarInfo.TabIndex = 21
        Me.txtCarInfo.TextDefault = ""
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(208, 264)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 24)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "자동차"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAdverChannel.BackColor = System.Drawing.Color.White
        Me.txtAdverChannel.ForeColor = System.Drawing.Color.Black
        Me.txtAdverChannel.Location = New System.Drawing.Point(280, 233)
        Me.txtAdverChannel.MaxLength = 40
        Me.txtAdverChannel.Name = "txtAdverChannel"
        Me.txtAdverChannel.ReadOnly = True
        Me.txtAdverChannel.SetBackColor = System.Drawing.Color.White
        Me.txtAdverChannel.SetBackColorChange = True
        Me.txtAdverChannel.SetEnterToTabTF = False
        Me.txtAdverChannel.SetForeColor = System.Drawing.Color.Black
        Me.txtAdverChannel.SetInputAutoComma = False
        Me.txtAdverChannel.SetInputDecimalPoint = False
        Me.txtAdverChannel.SetInputMinus = False
        Me.txtAdverChannel.SetInputNumber = False
        Me.txtAdverChannel.SetInputPlus = False
        Me.txtAdverChannel.Size = New System.Drawing.Size(136, 23)
        Me.txtAdverChannel.TabIndex = 19
        Me.txtAdverChannel.TextDefault = ""
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(208, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 24)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "유입경로"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRegReason.BackColor = System.Drawing.Color.White
        Me.txtRegReason.ForeColor = System.Drawing.Color.Black
        Me.txtRegReason.Location = New System.Drawing.Point(280, 201)
        Me.txtRegReason.MaxLength = 40
        Me.txtRegReason.Name = "txtRegReason"
        Me.txtRegReason.ReadOnly = True
        Me.txtRegReason.SetBackColor = System.Drawing.Color.White
        Me.txtRegReason.SetBackColorChange = True
        Me.txtRegReason.SetEnterToTabTF = False
        Me.txtRegReason.SetForeColor = System.Drawing.Color.Black
        Me.txtRegReason.SetInputAutoComma = False
        Me.txtRegReason.SetInputDecimalPoint = False
        Me.txtRegReason.SetInputMinus = False
        Me.txtRegReason.SetInputNumber = False
        Me.txtRegReason.SetInputPlus = False
        Me.txtRegReason.Size = New System.Drawing.Size(136, 23)
        Me.txtRegReason.TabIndex = 17
        Me.txtRegReason.TextDefault = ""
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(208, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 24)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "운동목적"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtWeddingDay.BackColor = System.Drawing.Color.White
        Me.txtWeddingDay.ForeColor = System.Drawing.Color.Black
        Me.txtWeddingDay.Location = New System.Drawing.Point(552, 201)
        Me.txtWeddingDay.MaxLength = 40
        Me.txtWeddingDay.Name = "txtWeddingDay"
        Me.txtWeddingDay.ReadOnly = True
        Me.txtWeddingDay.SetBackColor = System.Drawing.Color.White
        Me.txtWeddingDay.SetBackColorChange = True
        Me.txtWeddingDay.SetEnterToTabTF = False
        Me.txtWeddingDay.SetForeColor = System.Drawing.Color.Black
        Me.txtWeddingDay.SetInputAutoComma = False
        Me.txtWeddingDay.SetInputDecimalPoint = False
        Me.txtWeddingDay.SetInputMinus = False
        Me.txtWeddingDay.SetInputNumber = False
        Me.txtWeddingDay.SetInputPlus = False
        Me.txtWeddingDay.Size = New System.Drawing.Size(136, 23)
        Me.txtWeddingDay.TabIndex = 36
        Me.txtWeddingDay.TextDefault = ""
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(480, 200)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 24)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "결혼기념"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtBirthday.BackColor = System.Drawing.Color.White
        Me.txtBirthday.ForeColor = System.Drawing.Color.Black
        Me.txtBirthday.Location = New System.Drawing.Point(552, 169)
        Me.txtBirthday.MaxLength = 40
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.ReadOnly = True
        Me.txtBirthday.SetBackColor = System.Drawing.Color.White
        Me.txtBirthday.SetBackColorChange = True
        Me.txtBirthday.SetEnterToTabTF = False
        Me.txtBirthday.SetForeColor = System.Drawing.Color.Black
        Me.txtBirthday.SetInputAutoComma = False
        Me.txtBirthday.SetInputDecimalPoint = False
        Me.txtBirthday.SetInputMinus = False
        Me.txtBirthday.SetInputNumber = False
        Me.txtBirthday.SetInputPlus = False
        Me.txtBirthday.Size = New System.Drawing.Size(136, 23)
        Me.txtBirthday.TabIndex = 34
        Me.txtBirthday.TextDefault = ""
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(480, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 24)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "생일"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtHomepage.BackColor = System.Drawing.Color.White
        Me.txtHomepage.ForeColor = System.Drawing.Color.Black
        Me.txtHomepage.Location = New System.Drawing.Point(552, 137)
        Me.txtHomepage.MaxLength = 40
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.ReadOnly = True
        Me.txtHomepage.SetBackColor = System.Drawing.Color.White
        Me.txtHomepage.SetBackColorChange = True
        Me.txtHomepage.SetEnterToTabTF = False
        Me.txtHomepage.SetForeColor = System.Drawing.Color.Black
        Me.txtHomepage.SetInputAutoComma = False
        Me.txtHomepage.SetInputDecimalPoint = False
        Me.txtHomepage.SetInputMinus = False
        Me.txtHomepage.SetInputNumber = False
        Me.txtHomepage.SetInputPlus = False
        Me.txtHomepage.Size = New System.Drawing.Size(136, 23)
        Me.txtHomepage.TabIndex = 31
        Me.txtHomepage.TextDefault = ""
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(480, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 24)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "홈페이지"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Location = New System.Drawing.Point(552, 105)
        Me.txtEmail.MaxLength = 40
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.SetBackColor = System.Drawing.Color.White
        Me.txtEmail.SetBackColorChange = True
        Me.txtEmail.SetEnterToTabTF = False
        Me.txtEmail.SetForeColor = System.Drawing.Color.Black
        Me.txtEmail.SetInputAutoComma = False
        Me.txtEmail.SetInputDecimalPoint = False
        Me.txtEmail.SetInputMinus = False
        Me.txtEmail.SetInputNumber = False
        Me.txtEmail.SetInputPlus = False
        Me.txtEmail.Size = New System.Drawing.Size(136, 23)
        Me.txtEmail.TabIndex = 29
        Me.txtEmail.TextDefault = ""
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(480, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 24)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "이메일"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtFaxNum.BackColor = System.Drawing.Color.White
        Me.txtFaxNum.ForeColor = System.Drawing.Color.Black
        Me.txtFaxNum.Location = New System.Drawing.Point(552, 73)
        Me.txtFaxNum.MaxLength = 40
        Me.txtFaxNum.Name = "txtFaxNum"
        Me.txtFaxNum.ReadOnly = True
        Me.txtFaxNum.SetBackColor = System.Drawing.Color.White
        Me.txtFaxNum.SetBackColorChange = True
        Me.txtFaxNum.SetEnterToTabTF = False
        Me.txtFaxNum.SetForeColor = System.Drawing.Color.Black
        Me.txtFaxNum.SetInputAutoComma = False
        Me.txtFaxNum.SetInputDecimalPoint = False
        Me.txtFaxNum.SetInputMinus = False
        Me.txtFaxNum.SetInputNumber = False
        Me.txtFaxNum.SetInputPlus = False
        Me.txtFaxNum.Size = New System.Drawing.Size(136, 23)
        Me.txtFaxNum.TabIndex = 27
        Me.txtFaxNum.TextDefault = ""
        Me.txtTelNum.BackColor = System.Drawing.Color.White
        Me.txtTelNum.ForeColor = System.Drawing.Color.Black
        Me.txtTelNum.Location = New System.Drawing.Point(552, 41)
        Me.txtTelNum.MaxLength = 40
        Me.txtTelNum.Name = "txtTelNum"
        Me.txtTelNum.ReadOnly = True
        Me.txtTelNum.SetBackColor = System.Drawing.Color.White
        Me.txtTelNum.SetBackColorChange = True
        Me.txtTelNum.SetEnterToTabTF = False
        Me.txtTelNum.SetForeColor = System.Drawing.Color.Black
        Me.txtTelNum.SetInputAutoComma = False
        Me.txtTelNum.SetInputDecimalPoint = False
        Me.txtTelNum.SetInputMinus = False
        Me.txtTelNum.SetInputNumber = False
        Me.txtTelNum.SetInputPlus = False
        Me.txtTelNum.Size = New System.Drawing.Size(136, 23)
        Me.txtTelNum.TabIndex = 25
        Me.txtTelNum.TextDefault = ""
        Me.txtMobile1.BackColor = System.Drawing.Color.White
        Me.txtMobile1.ForeColor = System.Drawing.Color.Black
        Me.txtMobile1.Location = New System.Drawing.Point(552, 9)
        Me.txtMobile1.MaxLength = 40
        Me.txtMobile1.Name = "txtMobile1"
        Me.txtMobile1.ReadOnly = True
        Me.txtMobile1.SetBackColor = System.Drawing.Color.White
        Me.txtMobile1.SetBackColorChange = True
        Me.txtMobile1.SetEnterToTabTF = False
        Me.txtMobile1.SetForeColor = System.Drawing.Color.Black
        Me.txtMobile1.SetInputAutoComma = False
        Me.txtMobile1.SetInputDecimalPoint = False
        Me.txtMobile1.SetInputMinus = False
        Me.txtMobile1.SetInputNumber = False
        Me.txtMobile1.SetInputPlus = False
        Me.txtMobile1.Size = New System.Drawing.Size(136, 23)
        Me.txtMobile1.TabIndex = 23
        Me.txtMobile1.TextDefault = ""
        Me.txtMemberNo.BackColor = System.Drawing.Color.White
        Me.txtMemberNo.ForeColor = System.Drawing.Color.Black
        Me.txtMemberNo.Location = New System.Drawing.Point(280, 41)
        Me.txtMemberNo.MaxLength = 40
        Me.txtMemberNo.Name = "txtMemberNo"
        Me.txtMemberNo.ReadOnly = True
        Me.txtMemberNo.SetBackColor = System.Drawing.Color.White
        Me.txtMemberNo.SetBackColorChange = True
        Me.txtMemberNo.SetEnterToTabTF = False
        Me.txtMemberNo.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberNo.SetInputAutoComma = False
        Me.txtMemberNo.SetInputDecimalPoint = False
        Me.txtMemberNo.SetInputMinus = False
        Me.txtMemberNo.SetInputNumber = False
        Me.txtMemberNo.SetInputPlus = False
        Me.txtMemberNo.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberNo.TabIndex = 7
        Me.txtMemberNo.TextDefault = ""
        Me.txtWearInfo.BackColor = System.Drawing.Color.White
        Me.txtWearInfo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWearInfo.ForeColor = System.Drawing.Color.Black
        Me.txtWearInfo.Location = New System.Drawing.Point(824, 41)
        Me.txtWearInfo.MaxLength = 40
        Me.txtWearInfo.Name = "txtWearInfo"
        Me.txtWearInfo.ReadOnly = True
        Me.txtWearInfo.SetBackColor = System.Drawing.Color.White
        Me.txtWearInfo.SetBackColorChange = True
        Me.txtWearInfo.SetEnterToTabTF = False
        Me.txtWearInfo.SetForeColor = System.Drawing.Color.Black
        Me.txtWearInfo.SetInputAutoComma = False
        Me.txtWearInfo.SetInputDecimalPoint = False
        Me.txtWearInfo.SetInputMinus = False
        Me.txtWearInfo.SetInputNumber = False
        Me.txtWearInfo.SetInputPlus = False
        Me.txtWearInfo.Size = New System.Drawing.Size(136, 23)
        Me.txtWearInfo.TabIndex = 44
        Me.txtWearInfo.TextDefault = ""
        Me.btnMemberPointAdd.BackColor = System.Drawing.Color.White
        Me.btnMemberPointAdd.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointAdd.Location = New System.Drawing.Point(968, 168)
        Me.btnMemberPointAdd.Name = "btnMemberPointAdd"
        Me.btnMemberPointAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style6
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
        Me.btnMemberPointAdd.Size = New System.Drawing.Size(48, 24)
        Me.btnMemberPointAdd.TabIndex = 53
        Me.btnMemberPointAdd.Text = "적립"
        Me.btnMemberPointAdd.UseVisualStyleBackColor = False
        Me.btnCardModify.BackColor = System.Drawing.Color.White
        Me.btnCardModify.ForeColor = System.Drawing.Color.Black
        Me.btnCardModify.Location = New System.Drawing.Point(968, 200)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Style6
        Me.btnCardModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCardModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCardModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCardModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCardModify.SetFocusMark = True
        Me.btnCardModify.SetImageXGap = 0
        Me.btnCardModify.SetImageYGap = 0
        Me.btnCardModify.SetLeftRounding = True
        Me.btnCardModify.SetOnOff = True
        Me.btnCardModify.SetRightRounding = True
        Me.btnCardModify.SetSubTextMode = False
        Me.btnCardModify.SetXGap = 0
        Me.btnCardModify.SetYGap = 0
        Me.btnCardModify.Size = New System.Drawing.Size(48, 24)
        Me.btnCardModify.TabIndex = 56
        Me.btnCardModify.Text = "변경"
        Me.btnCardModify.UseVisualStyleBackColor = False
        Me.txtLockerInfo.BackColor = System.Drawing.Color.White
        Me.txtLockerInfo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerInfo.ForeColor = System.Drawing.Color.Black
        Me.txtLockerInfo.Location = New System.Drawing.Point(824, 9)
        Me.txtLockerInfo.MaxLength = 40
        Me.txtLockerInfo.Name = "txtLockerInfo"
        Me.txtLockerInfo.ReadOnly = True
        Me.txtLockerInfo.SetBackColor = System.Drawing.Color.White
        Me.txtLockerInfo.SetBackColorChange = True
        Me.txtLockerInfo.SetEnterToTabTF = False
        Me.txtLockerInfo.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerInfo.SetInputAutoComma = False
        Me.txtLockerInfo.SetInputDecimalPoint = False
        Me.txtLockerInfo.SetInputMinus = False
        Me.txtLockerInfo.SetInputNumber = False
        Me.txtLockerInfo.SetInputPlus = False
        Me.txtLockerInfo.Size = New System.Drawing.Size(136, 23)
        Me.txtLockerInfo.TabIndex = 42
        Me.txtLockerInfo.TextDefault = ""
        Me.txtCardNumber.BackColor = System.Drawing.Color.White
        Me.txtCardNumber.ForeColor = System.Drawing.Color.Black
        Me.txtCardNumber.Location = New System.Drawing.Point(824, 201)
        Me.txtCardNumber.MaxLength = 40
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.ReadOnly = True
        Me.txtCardNumber.SetBackColor = System.Drawing.Color.White
        Me.txtCardNumber.SetBackColorChange = True
        Me.txtCardNumber.SetEnterToTabTF = False
        Me.txtCardNumber.SetForeColor = System.Drawing.Color.Black
        Me.txtCardNumber.SetInputAutoComma = False
        Me.txtCardNumber.SetInputDecimalPoint = False
        Me.txtCardNumber.SetInputMinus = False
        Me.txtCardNumber.SetInputNumber = False
        Me.txtCardNumber.SetInputPlus = False
        Me.txtCardNumber.Size = New System.Drawing.Size(136, 23)
        Me.txtCardNumber.TabIndex = 55
        Me.txtCardNumber.TextDefault = ""
        Me.txtMemberPoint.BackColor = System.Drawing.Color.White
        Me.txtMemberPoint.ForeColor = System.Drawing.Color.Black
        Me.txtMemberPoint.Location = New System.Drawing.Point(824, 169)
        Me.txtMemberPoint.MaxLength = 40
        Me.txtMemberPoint.Name = "txtMemberPoint"
        Me.txtMemberPoint.ReadOnly = True
        Me.txtMemberPoint.SetBackColor = System.Drawing.Color.White
        Me.txtMemberPoint.SetBackColorChange = True
        Me.txtMemberPoint.SetEnterToTabTF = False
        Me.txtMemberPoint.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberPoint.SetInputAutoComma = False
        Me.txtMemberPoint.SetInputDecimalPoint = False
        Me.txtMemberPoint.SetInputMinus = False
        Me.txtMemberPoint.SetInputNumber = False
        Me.txtMemberPoint.SetInputPlus = False
        Me.txtMemberPoint.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberPoint.TabIndex = 52
        Me.txtMemberPoint.TextDefault = ""
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(480, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 24)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "팩스"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(480, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 24)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "전화"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(480, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 24)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "휴대폰"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberStatus.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberStatus.ForeColor = System.Drawing.Color.White
        Me.txtMemberStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberStatus.Location = New System.Drawing.Point(280, 9)
        Me.txtMemberStatus.Name = "txtMemberStatus"
        Me.txtMemberStatus.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberStatus.TabIndex = 5
        Me.txtMemberStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(208, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 24)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "상태"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(280, 169)
        Me.txtUserName.MaxLength = 40
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.SetBackColor = System.Drawing.Color.White
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.SetEnterToTabTF = False
        Me.txtUserName.SetForeColor = System.Drawing.Color.Black
        Me.txtUserName.SetInputAutoComma = False
        Me.txtUserName.SetInputDecimalPoint = False
        Me.txtUserName.SetInputMinus = False
        Me.txtUserName.SetInputNumber = False
        Me.txtUserName.SetInputPlus = False
        Me.txtUserName.Size = New System.Drawing.Size(136, 23)
        Me.txtUserName.TabIndex = 15
        Me.txtUserName.TextDefault = ""
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(208, 168)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 24)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "코치"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtGenderAge.BackColor = System.Drawing.Color.White
        Me.txtGenderAge.ForeColor = System.Drawing.Color.Black
        Me.txtGenderAge.Location = New System.Drawing.Point(280, 137)
        Me.txtGenderAge.MaxLength = 40
        Me.txtGenderAge.Name = "txtGenderAge"
        Me.txtGenderAge.ReadOnly = True
        Me.txtGenderAge.SetBackColor = System.Drawing.Color.White
        Me.txtGenderAge.SetBackColorChange = True
        Me.txtGenderAge.SetEnterToTabTF = False
        Me.txtGenderAge.SetForeColor = System.Drawing.Color.Black
        Me.txtGenderAge.SetInputAutoComma = False
        Me.txtGenderAge.SetInputDecimalPoint = False
        Me.txtGenderAge.SetInputMinus = False
        Me.txtGenderAge.SetInputNumber = False
        Me.txtGenderAge.SetInputPlus = False
        Me.txtGenderAge.Size = New System.Drawing.Size(136, 23)
        Me.txtGenderAge.TabIndex = 13
        Me.txtGenderAge.TextDefault = ""
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(208, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "연령"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberGroup.BackColor = System.Drawing.Color.White
        Me.txtMemberGroup.ForeColor = System.Drawing.Color.Black
        Me.txtMemberGroup.Location = New System.Drawing.Point(280, 105)
        Me.txtMemberGroup.MaxLength = 40
        Me.txtMemberGroup.Name = "txtMemberGroup"
        Me.txtMemberGroup.ReadOnly = True
        Me.txtMemberGroup.SetBackColor = System.Drawing.Color.White
        Me.txtMemberGroup.SetBackColorChange = True
        Me.txtMemberGroup.SetEnterToTabTF = False
        Me.txtMemberGroup.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberGroup.SetInputAutoComma = False
        Me.txtMemberGroup.SetInputDecimalPoint = False
        Me.txtMemberGroup.SetInputMinus = False
        Me.txtMemberGroup.SetInputNumber = False
        Me.txtMemberGroup.SetInputPlus = False
        Me.txtMemberGroup.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberGroup.TabIndex = 11
        Me.txtMemberGroup.TextDefault = ""
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(208, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "그룹"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNickName.BackColor = System.Drawing.Color.White
        Me.txtNickName.ForeColor = System.Drawing.Color.Black
        Me.txtNickName.Location = New System.Drawing.Point(280, 73)
        Me.txtNickName.MaxLength = 40
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.ReadOnly = True
        Me.txtNickName.SetBackColor = System.Drawing.Color.White
        Me.txtNickName.SetBackColorChange = True
        Me.txtNickName.SetEnterToTabTF = False
        Me.txtNickName.SetForeColor = System.Drawing.Color.Black
        Me.txtNickName.SetInputAutoComma = False
    End Sub

End Class
