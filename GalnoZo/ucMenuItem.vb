''' <summary>
''' Left-menu button of frmMainMdi: a text label that raises MenuClick, shown highlighted while
''' its screen is the current one (fnSetActiveTF) or while the tutorial points at it (fnSetTutorialTF).
''' </summary>
Public Class ucMenuItem

    Public Event MenuClick()

    Dim blnActiveTF As Boolean = False
    Dim blnTutorialTF As Boolean = False

    Public Sub New()

        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' 메뉴 이름
    ''' </summary>
    Public Property fnSetText As String
        Get
            Return lblText.Text
        End Get
        Set(value As String)
            lblText.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 현재 화면 메뉴 표시
    ''' </summary>
    Public WriteOnly Property fnSetActiveTF As Boolean
        Set(value As Boolean)
            blnActiveTF = value
            Call sbSetColor()
        End Set
    End Property

    ''' <summary>
    ''' 튜토리얼 안내중 표시
    ''' </summary>
    Public WriteOnly Property fnSetTutorialTF As Boolean
        Set(value As Boolean)
            blnTutorialTF = value
            Call sbSetColor()
        End Set
    End Property

    Private Sub sbSetColor()
        If blnTutorialTF = True Then
            lblText.BackColor = Color.FromArgb(255, 153, 0)
            lblText.ForeColor = Color.White
        ElseIf blnActiveTF = True Then
            lblText.BackColor = Color.FromArgb(70, 146, 216)
            lblText.ForeColor = Color.White
        Else
            lblText.BackColor = Color.Transparent
            lblText.ForeColor = Color.FromArgb(204, 204, 204)
        End If
        lblText.Font = New Font(Me.Font, If(blnActiveTF, FontStyle.Bold, FontStyle.Regular))
    End Sub

    Private Sub lblText_Click(sender As Object, e As EventArgs) Handles lblText.Click
        RaiseEvent MenuClick()
    End Sub

End Class
