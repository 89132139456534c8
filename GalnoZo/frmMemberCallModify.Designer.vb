<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMemberCallModify
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtCallEtcMemo = New RiverControl.RiverTextBox()
        Me.txtPhoneNumber = New System.Windows.Forms.Label()
        Me.txtMobileDiv = New System.Windows.Forms.Label()
        Me.txtCallDate = New System.Windows.Forms.Label()
        Me.txtReceiverDiv = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtRcvTelNumber = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboRcvUserName = New RiverControl.RiverCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkCallSpamTF = New RiverControl.rcCheckBox()
        Me.chkCallReqTF = New RiverControl.rcCheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(488, 384)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(392, 384)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboRcvUserName)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.chkCallSpamTF)
        Me.pnlMain.Controls.Add(Me.chkCallReqTF)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtRcvTelNumber)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtCallEtcMemo)
        Me.pnlMain.Controls.Add(Me.txtPhoneNumber)
        Me.pnlMain.Controls.Add(Me.txtMobileDiv)
        Me.pnlMain.Controls.Add(Me.txtCallDate)
        Me.pnlMain.Controls.Add(Me.txtReceiverDiv)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(568, 368)
        '
        'txtCallEtcMemo
        '
        Me.txtCallEtcMemo.AcceptsReturn = True
        Me.txtCallEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtCallEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtCallEtcMemo.Location = New System.Drawing.Point(104, 200)
        Me.txtCallEtcMemo.MaxLength = 200
        Me.txtCallEtcMemo.Multiline = True
        Me.txtCallEtcMemo.Name = "txtCallEtcMemo"
        Me.txtCallEtcMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCallEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtCallEtcMemo.SetBackColorChange = True
        Me.txtCallEtcMemo.SetEnterToTabTF = False
        Me.txtCallEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtCallEtcMemo.SetInputAutoComma = False
        Me.txtCallEtcMemo.SetInputDecimalPoint = False
        Me.txtCallEtcMemo.SetInputMinus = False
        Me.txtCallEtcMemo.SetInputNumber = False
        Me.txtCallEtcMemo.SetInputPlus = False
        Me.txtCallEtcMemo.Size = New System.Drawing.Size(456, 160)
        Me.txtCallEtcMemo.TabIndex = 10
        Me.txtCallEtcMemo.TextDefault = ""
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtPhoneNumber.ForeColor = System.Drawing.Color.Black
        Me.txtPhoneNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPhoneNumber.Location = New System.Drawing.Point(104, 104)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(152, 24)
        Me.txtPhoneNumber.TabIndex = 8
        Me.txtPhoneNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMobileDiv
        '
        Me.txtMobileDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtMobileDiv.ForeColor = System.Drawing.Color.Black
        Me.txtMobileDiv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMobileDiv.Location = New System.Drawing.Point(408, 40)
        Me.txtMobileDiv.Name = "txtMobileDiv"
        Me.txtMobileDiv.Size = New System.Drawing.Size(152, 24)
        Me.txtMobileDiv.TabIndex = 6
        Me.txtMobileDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCallDate
        '
        Me.txtCallDate.BackColor = System.Drawing.Color.Transparent
        Me.txtCallDate.ForeColor = System.Drawing.Color.Black
        Me.txtCallDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCallDate.Location = New System.Drawing.Point(104, 72)
        Me.txtCallDate.Name = "txtCallDate"
        Me.txtCallDate.Size = New System.Drawing.Size(296, 24)
        Me.txtCallDate.TabIndex = 4
        Me.txtCallDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReceiverDiv
        '
        Me.txtReceiverDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtReceiverDiv.ForeColor = System.Drawing.Color.Black
        Me.txtReceiverDiv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtReceiverDiv.Location = New System.Drawing.Point(104, 40)
        Me.txtReceiverDiv.Name = "txtReceiverDiv"
        Me.txtReceiverDiv.Size = New System.Drawing.Size(152, 24)
        Me.txtReceiverDiv.TabIndex = 2
        Me.txtReceiverDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "메모"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "발신 번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(312, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "기기 구분"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "통화 일시"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "통화 구분"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(448, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "통화 내역 수정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRcvTelNumber
        '
        Me.txtRcvTelNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtRcvTelNumber.ForeColor = System.Drawing.Color.Black
        Me.txtRcvTelNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRcvTelNumber.Location = New System.Drawing.Point(408, 104)
        Me.txtRcvTelNumber.Name = "txtRcvTelNumber"
        Me.txtRcvTelNumber.Size = New System.Drawing.Size(152, 24)
        Me.txtRcvTelNumber.TabIndex = 12
        Me.txtRcvTelNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(312, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 24)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "수신 번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRcvUserName
        '
        Me.cboRcvUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboRcvUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRcvUserName.fnSetDefaultTextColor = True
        Me.cboRcvUserName.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboRcvUserName.ItemHeight = 19
        Me.cboRcvUserName.Location = New System.Drawing.Point(104, 168)
        Me.cboRcvUserName.Name = "cboRcvUserName"
        Me.cboRcvUserName.Size = New System.Drawing.Size(128, 25)
        Me.cboRcvUserName.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "통화 담당자"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCallSpamTF
        '
        Me.chkCallSpamTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCallSpamTF.Checked = False
        Me.chkCallSpamTF.EventEnabled = True
        Me.chkCallSpamTF.fnGetText = "스팸 전화"
        Me.chkCallSpamTF.Location = New System.Drawing.Point(200, 137)
        Me.chkCallSpamTF.Name = "chkCallSpamTF"
        Me.chkCallSpamTF.Size = New System.Drawing.Size(88, 23)
        Me.chkCallSpamTF.TabIndex = 18
        '
        'chkCallReqTF
        '
        Me.chkCallReqTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCallReqTF.Checked = False
        Me.chkCallReqTF.EventEnabled = True
        Me.chkCallReqTF.fnGetText = "전화 요청"
        Me.chkCallReqTF.Location = New System.Drawing.Point(104, 137)
        Me.chkCallReqTF.Name = "chkCallReqTF"
        Me.chkCallReqTF.Size = New System.Drawing.Size(88, 23)
        Me.chkCallReqTF.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 24)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "간편 메모"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberCallModify
        '
        Me.ClientSize = New System.Drawing.Size(584, 416)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberCallModify"
        Me.Text = "통화 내역 수정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtCallEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents txtPhoneNumber As Label
    Friend WithEvents txtMobileDiv As Label
    Friend WithEvents txtCallDate As Label
    Friend WithEvents txtReceiverDiv As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cboRcvUserName As RiverControl.RiverCombo
    Friend WithEvents Label8 As Label
    Friend WithEvents chkCallSpamTF As RiverControl.rcCheckBox
    Friend WithEvents chkCallReqTF As RiverControl.rcCheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtRcvTelNumber As Label
    Friend WithEvents Label7 As Label
End Class
