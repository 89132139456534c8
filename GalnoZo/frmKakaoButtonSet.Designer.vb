<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKakaoButtonSet
    Inherits frm00ShowDialog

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUrlView = New RiverControl.RiverButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKakaoButtonUrl = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKakaoButtonName = New RiverControl.RiverTextBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 120)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(328, 120)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.btnUrlView)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtKakaoButtonUrl)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtKakaoButtonName)
        Me.pnlMain.Size = New System.Drawing.Size(504, 104)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "카카오톡 버튼 등록"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUrlView
        '
        Me.btnUrlView.BackColor = System.Drawing.Color.White
        Me.btnUrlView.ForeColor = System.Drawing.Color.Black
        Me.btnUrlView.Location = New System.Drawing.Point(392, 72)
        Me.btnUrlView.Name = "btnUrlView"
        Me.btnUrlView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.GallatecStyle_White
        Me.btnUrlView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUrlView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUrlView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUrlView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUrlView.SetImageXGap = 0
        Me.btnUrlView.SetImageYGap = 0
        Me.btnUrlView.SetLeftRounding = True
        Me.btnUrlView.SetOnOff = True
        Me.btnUrlView.SetRightRounding = True
        Me.btnUrlView.SetSubTextMode = False
        Me.btnUrlView.SetXGap = 0
        Me.btnUrlView.SetYGap = 0
        Me.btnUrlView.Size = New System.Drawing.Size(104, 24)
        Me.btnUrlView.TabIndex = 11
        Me.btnUrlView.Text = "링크 접속"
        Me.btnUrlView.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "링크 URL"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKakaoButtonUrl
        '
        Me.txtKakaoButtonUrl.BackColor = System.Drawing.Color.White
        Me.txtKakaoButtonUrl.ForeColor = System.Drawing.Color.Black
        Me.txtKakaoButtonUrl.Location = New System.Drawing.Point(120, 73)
        Me.txtKakaoButtonUrl.MaxLength = 100
        Me.txtKakaoButtonUrl.Name = "txtKakaoButtonUrl"
        Me.txtKakaoButtonUrl.SetBackColor = System.Drawing.Color.White
        Me.txtKakaoButtonUrl.SetBackColorChange = True
        Me.txtKakaoButtonUrl.SetEnterToTabTF = False
        Me.txtKakaoButtonUrl.SetForeColor = System.Drawing.Color.Black
        Me.txtKakaoButtonUrl.SetInputAutoComma = False
        Me.txtKakaoButtonUrl.SetInputDecimalPoint = False
        Me.txtKakaoButtonUrl.SetInputMinus = False
        Me.txtKakaoButtonUrl.SetInputNumber = False
        Me.txtKakaoButtonUrl.SetInputPlus = False
        Me.txtKakaoButtonUrl.Size = New System.Drawing.Size(264, 23)
        Me.txtKakaoButtonUrl.TabIndex = 10
        Me.txtKakaoButtonUrl.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "버튼 이름"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKakaoButtonName
        '
        Me.txtKakaoButtonName.BackColor = System.Drawing.Color.White
        Me.txtKakaoButtonName.ForeColor = System.Drawing.Color.Black
        Me.txtKakaoButtonName.Location = New System.Drawing.Point(120, 41)
        Me.txtKakaoButtonName.MaxLength = 20
        Me.txtKakaoButtonName.Name = "txtKakaoButtonName"
        Me.txtKakaoButtonName.SetBackColor = System.Drawing.Color.White
        Me.txtKakaoButtonName.SetBackColorChange = True
        Me.txtKakaoButtonName.SetEnterToTabTF = False
        Me.txtKakaoButtonName.SetForeColor = System.Drawing.Color.Black
        Me.txtKakaoButtonName.SetInputAutoComma = False
        Me.txtKakaoButtonName.SetInputDecimalPoint = False
        Me.txtKakaoButtonName.SetInputMinus = False
        Me.txtKakaoButtonName.SetInputNumber = False
        Me.txtKakaoButtonName.SetInputPlus = False
        Me.txtKakaoButtonName.Size = New System.Drawing.Size(264, 23)
        Me.txtKakaoButtonName.TabIndex = 8
        Me.txtKakaoButtonName.TextDefault = ""
        '
        'frmKakaoButtonSet
        '
        Me.ClientSize = New System.Drawing.Size(520, 152)
        Me.DoubleBuffered = True
        Me.Name = "frmKakaoButtonSet"
        Me.Text = "카카오톡 버튼 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents btnUrlView As RiverControl.RiverButton
    Friend WithEvents Label3 As Label
    Friend WithEvents txtKakaoButtonUrl As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtKakaoButtonName As RiverControl.RiverTextBox
End Class
