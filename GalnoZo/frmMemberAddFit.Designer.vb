<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMemberAddFit
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Code-built layout: three columns of caption + input pairs, 26 px a row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(752, 440)
        Me.btnOk.Location = New System.Drawing.Point(568, 456)
        Me.btnCancel.Location = New System.Drawing.Point(664, 456)
        Me.btnKeepOpen.Location = New System.Drawing.Point(8, 456)
        Me.btnKeepOpen.Size = New System.Drawing.Size(88, 24)
        Me.btnKeepOpen.Text = "창 고정"
        Me.btnKeepOpen.Visible = False
        Me.btnOk.Text = "저장"

        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "회원 번호", Me.txtMemberNo)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 1, "이름", Me.txtMemberName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 2, "휴대폰", Me.txtMobile)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 3, "별명", Me.txtNickName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 4, "성별", Me.cboGender)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 5, "연령대", Me.cboAgeRange)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 6, "그룹", Me.cboMemberGroup)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 7, "담당자", Me.cboUserName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 8, "운동 목적", Me.cboRegReason)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 9, "유입 경로", Me.cboAdverChannel)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 10, "등록 일자", Me.dtpRegDate)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 11, "체력측정일", Me.dtpBodyCheckDay)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 12, "카드 번호", Me.txtCardNumber)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 13, "문자 수신", Me.chkSmsTF)

        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 0, "전화", Me.txtTelNum)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 1, "팩스", Me.txtFaxNum)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 2, "이메일", Me.txtEmail)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 3, "홈페이지", Me.txtHomepage)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 4, "우편번호", Me.txtMemberZip)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 5, "주소", Me.txtMemberAddr)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 6, "생일", Me.dtpBirthday)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 7, "결혼기념일", Me.dtpWeddingDay)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 8, "차종", Me.txtCarName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 9, "차량 번호", Me.txtCarNumber)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 10, "기타1", Me.txtEtcInfo1)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 1, 11, "기타2", Me.txtEtcInfo2)

        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 0, "직업", Me.txtJobName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 1, "직장명", Me.txtCompanyTitle)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 2, "부서", Me.txtJobPart)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 3, "직급", Me.txtJobPosition)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 4, "직장 전화", Me.txtCompanyTel)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 5, "직장 팩스", Me.txtCompanyFax)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 6, "직장 주소", Me.txtCompanyAddr)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 7, "메모", Me.txtEtcMemo)
        Me.txtEtcMemo.Multiline = True
        Me.txtEtcMemo.Height = 98
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 2, 11, "프로그램", Me.btnProgramSelect)
        Me.btnProgramSelect.Text = "프로그램 선택"
        Me.lblProgramDesc.Location = New System.Drawing.Point(552, 12 + 12 * 26 + 2)
        Me.lblProgramDesc.Size = New System.Drawing.Size(192, 44)
        Me.lblProgramDesc.ForeColor = System.Drawing.Color.DodgerBlue
        Me.pnlMain.Controls.Add(Me.lblProgramDesc)

        For Each dtp As System.Windows.Forms.DateTimePicker In {Me.dtpRegDate, Me.dtpBodyCheckDay, Me.dtpBirthday, Me.dtpWeddingDay}
            dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
            dtp.CustomFormat = "yyyy-MM-dd"
        Next
        Me.dtpBodyCheckDay.ShowCheckBox = True
        Me.dtpBirthday.ShowCheckBox = True
        Me.dtpWeddingDay.ShowCheckBox = True
        Me.dtpBodyCheckDay.Checked = False
        Me.dtpBirthday.Checked = False
        Me.dtpWeddingDay.Checked = False
        Me.txtMemberName.MaxLength = 20
        Me.txtMobile.MaxLength = 13

        Me.ClientSize = New System.Drawing.Size(768, 488)
        Me.Controls.Add(Me.btnKeepOpen)
        Me.Name = "frmMemberAddFit"
        Me.Text = "회원 등록"
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents txtMemberNo As New RiverControl.RiverTextBox With {.Name = "txtMemberNo"}
    Friend WithEvents txtMemberName As New RiverControl.RiverTextBox With {.Name = "txtMemberName"}
    Friend WithEvents txtMobile As New RiverControl.RiverTextBox With {.Name = "txtMobile"}
    Friend WithEvents txtNickName As New RiverControl.RiverTextBox With {.Name = "txtNickName"}
    Friend WithEvents cboGender As New RiverControl.RiverCombo With {.Name = "cboGender"}
    Friend WithEvents cboAgeRange As New RiverControl.RiverCombo With {.Name = "cboAgeRange"}
    Friend WithEvents cboMemberGroup As New RiverControl.RiverCombo With {.Name = "cboMemberGroup"}
    Friend WithEvents cboUserName As New RiverControl.RiverCombo With {.Name = "cboUserName"}
    Friend WithEvents cboRegReason As New RiverControl.RiverCombo With {.Name = "cboRegReason"}
    Friend WithEvents cboAdverChannel As New RiverControl.RiverCombo With {.Name = "cboAdverChannel"}
    Friend WithEvents dtpRegDate As New System.Windows.Forms.DateTimePicker With {.Name = "dtpRegDate"}
    Friend WithEvents dtpBodyCheckDay As New System.Windows.Forms.DateTimePicker With {.Name = "dtpBodyCheckDay"}
    Friend WithEvents txtCardNumber As New RiverControl.RiverTextBox With {.Name = "txtCardNumber"}
    Friend WithEvents chkSmsTF As New RiverControl.rcCheckBox With {.Name = "chkSmsTF", .Text = "수신 동의", .Checked = True}
    Friend WithEvents txtTelNum As New RiverControl.RiverTextBox With {.Name = "txtTelNum"}
    Friend WithEvents txtFaxNum As New RiverControl.RiverTextBox With {.Name = "txtFaxNum"}
    Friend WithEvents txtEmail As New RiverControl.RiverTextBox With {.Name = "txtEmail"}
    Friend WithEvents txtHomepage As New RiverControl.RiverTextBox With {.Name = "txtHomepage"}
    Friend WithEvents txtMemberZip As New RiverControl.RiverTextBox With {.Name = "txtMemberZip"}
    Friend WithEvents txtMemberAddr As New RiverControl.RiverTextBox With {.Name = "txtMemberAddr"}
    Friend WithEvents dtpBirthday As New System.Windows.Forms.DateTimePicker With {.Name = "dtpBirthday"}
    Friend WithEvents dtpWeddingDay As New System.Windows.Forms.DateTimePicker With {.Name = "dtpWeddingDay"}
    Friend WithEvents txtCarName As New RiverControl.RiverTextBox With {.Name = "txtCarName"}
    Friend WithEvents txtCarNumber As New RiverControl.RiverTextBox With {.Name = "txtCarNumber"}
    Friend WithEvents txtEtcInfo1 As New RiverControl.RiverTextBox With {.Name = "txtEtcInfo1"}
    Friend WithEvents txtEtcInfo2 As New RiverControl.RiverTextBox With {.Name = "txtEtcInfo2"}
    Friend WithEvents txtJobName As New RiverControl.RiverTextBox With {.Name = "txtJobName"}
    Friend WithEvents txtCompanyTitle As New RiverControl.RiverTextBox With {.Name = "txtCompanyTitle"}
    Friend WithEvents txtJobPart As New RiverControl.RiverTextBox With {.Name = "txtJobPart"}
    Friend WithEvents txtJobPosition As New RiverControl.RiverTextBox With {.Name = "txtJobPosition"}
    Friend WithEvents txtCompanyTel As New RiverControl.RiverTextBox With {.Name = "txtCompanyTel"}
    Friend WithEvents txtCompanyFax As New RiverControl.RiverTextBox With {.Name = "txtCompanyFax"}
    Friend WithEvents txtCompanyAddr As New RiverControl.RiverTextBox With {.Name = "txtCompanyAddr"}
    Friend WithEvents txtEtcMemo As New RiverControl.RiverTextBox With {.Name = "txtEtcMemo"}
    Friend WithEvents btnProgramSelect As New RiverControl.RiverButton With {.Name = "btnProgramSelect"}
    Friend WithEvents lblProgramDesc As New System.Windows.Forms.Label With {.Name = "lblProgramDesc"}
    Friend WithEvents btnKeepOpen As New RiverControl.RiverButton With {.Name = "btnKeepOpen"}
End Class
