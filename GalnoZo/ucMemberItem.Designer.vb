<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberItem
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 청소하는 데 dispose를 재정의합니다.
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

    '참고:  다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMemberName = New System.Windows.Forms.Label()
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.White
        Me.lblMemberName.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMemberName.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMemberName.Location = New System.Drawing.Point(1, 1)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(38, 38)
        Me.lblMemberName.TabIndex = 6
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.BackColor = System.Drawing.Color.White
        Me.picMemberPhoto.Location = New System.Drawing.Point(1, 1)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(38, 38)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 5
        Me.picMemberPhoto.TabStop = False
        '
        'ucMemberItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.Controls.Add(Me.lblMemberName)
        Me.Controls.Add(Me.picMemberPhoto)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucMemberItem"
        Me.Size = New System.Drawing.Size(40, 40)
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMemberName As Label
    Friend WithEvents picMemberPhoto As PictureBox
End Class
