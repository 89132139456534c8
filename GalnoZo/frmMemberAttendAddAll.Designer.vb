<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberAttendAddAll
    Inherits frm00ShowDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkSmsSendTF = New RiverControl.rcCheckBox()
        Me.rsTimeDiv = New RiverControl.rcSwitch()
        Me.rdoAttendType = New RiverControl.rcSwitch()
        Me.txtAttendResult = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpAttendDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpAttendTime = New System.Windows.Forms.DateTimePicker()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(464, 184)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(368, 184)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.dtpAttendTime)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.chkSmsSendTF)
        Me.pnlMain.Controls.Add(Me.rsTimeDiv)
        Me.pnlMain.Controls.Add(Me.rdoAttendType)
        Me.pnlMain.Controls.Add(Me.txtAttendResult)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.dtpAttendDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(544, 168)
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "메시지"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSmsSendTF
        '
        Me.chkSmsSendTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsSendTF.Checked = True
        Me.chkSmsSendTF.EventEnabled = True
        Me.chkSmsSendTF.fnGetText = "출입 등록 알림"
        Me.chkSmsSendTF.Location = New System.Drawing.Point(120, 136)
        Me.chkSmsSendTF.Name = "chkSmsSendTF"
        Me.chkSmsSendTF.Size = New System.Drawing.Size(208, 24)
        Me.chkSmsSendTF.TabIndex = 10
        '
        'rsTimeDiv
        '
        Me.rsTimeDiv.BackColor = System.Drawing.Color.Transparent
        Me.rsTimeDiv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsTimeDiv.Checked = True
        Me.rsTimeDiv.fnChecked = True
        Me.rsTimeDiv.fnSetOffText = "임의 시간"
        Me.rsTimeDiv.fnSetOnText = "현재 시간"
        Me.rsTimeDiv.Location = New System.Drawing.Point(120, 40)
        Me.rsTimeDiv.Name = "rsTimeDiv"
        Me.rsTimeDiv.Size = New System.Drawing.Size(144, 24)
        Me.rsTimeDiv.TabIndex = 2
        '
        'rdoAttendType
        '
        Me.rdoAttendType.BackColor = System.Drawing.Color.Transparent
        Me.rdoAttendType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rdoAttendType.Checked = True
        Me.rdoAttendType.fnChecked = True
        Me.rdoAttendType.fnSetOffText = "퇴장"
        Me.rdoAttendType.fnSetOnText = "입장"
        Me.rdoAttendType.Location = New System.Drawing.Point(120, 72)
        Me.rdoAttendType.Name = "rdoAttendType"
        Me.rdoAttendType.Size = New System.Drawing.Size(144, 24)
        Me.rdoAttendType.TabIndex = 6
        '
        'txtAttendResult
        '
        Me.txtAttendResult.BackColor = System.Drawing.Color.White
        Me.txtAttendResult.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAttendResult.ForeColor = System.Drawing.Color.Black
        Me.txtAttendResult.Location = New System.Drawing.Point(120, 104)
        Me.txtAttendResult.MaxLength = 200
        Me.txtAttendResult.Name = "txtAttendResult"
        Me.txtAttendResult.SetBackColor = System.Drawing.Color.White
        Me.txtAttendResult.SetBackColorChange = True
        Me.txtAttendResult.SetEnterToTabTF = False
        Me.txtAttendResult.SetForeColor = System.Drawing.Color.Black
        Me.txtAttendResult.SetInputAutoComma = True
        Me.txtAttendResult.SetInputDecimalPoint = False
        Me.txtAttendResult.SetInputMinus = False
        Me.txtAttendResult.SetInputNumber = False
        Me.txtAttendResult.SetInputPlus = False
        Me.txtAttendResult.Size = New System.Drawing.Size(416, 25)
        Me.txtAttendResult.TabIndex = 8
        Me.txtAttendResult.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "구분"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAttendDate
        '
        Me.dtpAttendDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpAttendDate.Enabled = False
        Me.dtpAttendDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendDate.Location = New System.Drawing.Point(272, 41)
        Me.dtpAttendDate.Name = "dtpAttendDate"
        Me.dtpAttendDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpAttendDate.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "출입 일시"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "일괄 출입 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAttendTime
        '
        Me.dtpAttendTime.CustomFormat = "HH:mm"
        Me.dtpAttendTime.Enabled = False
        Me.dtpAttendTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendTime.Location = New System.Drawing.Point(416, 41)
        Me.dtpAttendTime.Name = "dtpAttendTime"
        Me.dtpAttendTime.ShowUpDown = True
        Me.dtpAttendTime.Size = New System.Drawing.Size(120, 23)
        Me.dtpAttendTime.TabIndex = 4
        '
        'frmMemberAttendAddAll
        '
        Me.ClientSize = New System.Drawing.Size(560, 216)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberAttendAddAll"
        Me.Text = "일괄 출입 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents chkSmsSendTF As RiverControl.rcCheckBox
    Friend WithEvents rsTimeDiv As RiverControl.rcSwitch
    Friend WithEvents rdoAttendType As RiverControl.rcSwitch
    Friend WithEvents txtAttendResult As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents dtpAttendDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dtpAttendTime As DateTimePicker
End Class
