<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfigCoachDivAdd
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
        Me.txtCoachDivTitle = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(304, 144)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(208, 144)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtCoachDivTitle)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(384, 128)
        '
        'txtCoachDivTitle
        '
        Me.txtCoachDivTitle.BackColor = System.Drawing.Color.White
        Me.txtCoachDivTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCoachDivTitle.Location = New System.Drawing.Point(120, 41)
        Me.txtCoachDivTitle.MaxLength = 20
        Me.txtCoachDivTitle.Name = "txtCoachDivTitle"
        Me.txtCoachDivTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCoachDivTitle.SetBackColorChange = True
        Me.txtCoachDivTitle.SetEnterToTabTF = False
        Me.txtCoachDivTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCoachDivTitle.SetInputAutoComma = False
        Me.txtCoachDivTitle.SetInputDecimalPoint = False
        Me.txtCoachDivTitle.SetInputMinus = False
        Me.txtCoachDivTitle.SetInputNumber = False
        Me.txtCoachDivTitle.SetInputPlus = False
        Me.txtCoachDivTitle.Size = New System.Drawing.Size(256, 23)
        Me.txtCoachDivTitle.TabIndex = 2
        Me.txtCoachDivTitle.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(360, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "코칭 구분 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "구분명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigCoachDivAdd
        '
        Me.ClientSize = New System.Drawing.Size(400, 176)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigCoachDivAdd"
        Me.Text = "코칭 구분 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtCoachDivTitle As RiverControl.RiverTextBox

    Friend WithEvents Label14 As Label
    Friend WithEvents Label2 As Label
End Class
