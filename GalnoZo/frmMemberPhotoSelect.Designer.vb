<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPhotoSelect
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
        Me.btnFileSelect = New RiverControl.RiverButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnMsgSend = New RiverControl.RiverButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 224)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 224)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.btnMsgSend)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.btnFileSelect)
        Me.pnlMain.Size = New System.Drawing.Size(576, 208)
        '
        'btnFileSelect
        '
        Me.btnFileSelect.BackColor = System.Drawing.Color.White
        Me.btnFileSelect.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFileSelect.ForeColor = System.Drawing.Color.Black
        Me.btnFileSelect.Location = New System.Drawing.Point(76, 72)
        Me.btnFileSelect.Name = "btnFileSelect"
        Me.btnFileSelect.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.COLOR_ONOFF_HW
        Me.btnFileSelect.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFileSelect.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFileSelect.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFileSelect.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFileSelect.SetFocusMark = True
        Me.btnFileSelect.SetImageXGap = 0
        Me.btnFileSelect.SetImageYGap = 0
        Me.btnFileSelect.SetLeftRounding = True
        Me.btnFileSelect.SetOnOff = True
        Me.btnFileSelect.SetRightRounding = True
        Me.btnFileSelect.SetSubTextMode = True
        Me.btnFileSelect.SetXGap = 0
        Me.btnFileSelect.SetYGap = 0
        Me.btnFileSelect.Size = New System.Drawing.Size(208, 104)
        Me.btnFileSelect.TabIndex = 33
        Me.btnFileSelect.Text = "파일 선택" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PC에서 파일을 선택합니다."
        Me.btnFileSelect.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "사진 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMsgSend
        '
        Me.btnMsgSend.BackColor = System.Drawing.Color.White
        Me.btnMsgSend.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMsgSend.ForeColor = System.Drawing.Color.Black
        Me.btnMsgSend.Location = New System.Drawing.Point(292, 72)
        Me.btnMsgSend.Name = "btnMsgSend"
        Me.btnMsgSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.COLOR_ONOFF_HW
        Me.btnMsgSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMsgSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMsgSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMsgSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMsgSend.SetFocusMark = True
        Me.btnMsgSend.SetImageXGap = 0
        Me.btnMsgSend.SetImageYGap = 0
        Me.btnMsgSend.SetLeftRounding = True
        Me.btnMsgSend.SetOnOff = True
        Me.btnMsgSend.SetRightRounding = True
        Me.btnMsgSend.SetSubTextMode = True
        Me.btnMsgSend.SetXGap = 0
        Me.btnMsgSend.SetYGap = 0
        Me.btnMsgSend.Size = New System.Drawing.Size(208, 104)
        Me.btnMsgSend.TabIndex = 35
        Me.btnMsgSend.Text = "전송 요청" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메시지를 보내어 회원이 직접 등록"
        Me.btnMsgSend.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(560, 23)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "회원의 사진을 등록할 방법을 선택해 주세요."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPhotoSelect
        '
        Me.ClientSize = New System.Drawing.Size(592, 256)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberPhotoSelect"
        Me.Text = "사진 등록"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnFileSelect As RiverControl.RiverButton
    Friend WithEvents Label14 As Label
    Friend WithEvents btnMsgSend As RiverControl.RiverButton
    Friend WithEvents Label9 As Label
End Class
