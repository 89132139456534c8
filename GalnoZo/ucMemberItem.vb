'--------------------------------------------------------------------------------------
'설    명 : 회원목록
'--------------------------------------------------------------------------------------
Imports System.IO
Imports System.Net.NetworkInformation

Public Class ucMemberItem

    ''' <summary>
    ''' The member key picks the local photo file in the Load handler; the constructor sets these
    ''' three fields before Load runs, and they are not changed afterwards.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Dim strMemberName As String = ""
    Dim blnPhotoTF As Boolean = False

    Public Sub New(InMemberKey As Integer, InMemberName As String, PhotoTF As Boolean)

        ' 디자이너에 코드를 추가합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey
        strMemberName = InMemberName
        blnPhotoTF = PhotoTF
    End Sub

    Private Sub ucMemberItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strPhotoSource As String
        Try


            strPhotoSource = "http://member-photos.example/Service/Club/member/" & VARS.VARS_LOGIN_USER_KEY & "/m_" & intMemberKey & ".jpg"



            strPhotoSource = Trim(strPhotoSource)
            Try '회원사진 다운로드
                ' GetFullPath gives native GDI+ (Image.FromFile) the path without backslashes.
                Dim strFile As String = Path.GetFullPath(VARS.VARS_PATH & "\Photo\m_" & intMemberKey & ".jpg")
                ' The photo is read from the local Photo folder under VARS.VARS_PATH, and only
                ' when the caller passed True for PhotoTF and the file is present; otherwise the
                ' image stays empty.
                If blnPhotoTF AndAlso IO.File.Exists(strFile) Then
                    ' A copy of the image is shown so the file is not kept locked.
                    Using imgFile As System.Drawing.Image = System.Drawing.Image.FromFile(strFile)
                        picMemberPhoto.Image = New System.Drawing.Bitmap(imgFile)
                    End Using
                End If
            Catch ex As Exception
                ' A photo that fails to load counts as no photo, so the name label is shown
                ' instead of an error.
                picMemberPhoto.Image = Nothing
            End Try

        Catch ex As Exception
            ' Only failures outside the photo block reach this handler, which reports them through
            ' the shared error routine.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

        ' Exactly one of the two child controls is visible: the photo when an image was loaded, or
        ' else the member name as text.
        If picMemberPhoto.Image Is Nothing Then
            lblMemberName.Text = strMemberName
            lblMemberName.Visible = True
            picMemberPhoto.Visible = False
        Else
            lblMemberName.Text = ""
            lblMemberName.Visible = False
            picMemberPhoto.Visible = True
        End If
    End Sub

    Private Sub ucMemberItem_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' This releases the Bitmap copy that Load created.
        If picMemberPhoto.Image IsNot Nothing Then
            picMemberPhoto.Image.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Hovering over either child control highlights the whole item and raises MemberChange with
    ''' the item itself as sender, not the child.
    ''' </summary>
    Private Sub picMemberPhoto_MouseEnter(sender As Object, e As EventArgs) Handles picMemberPhoto.MouseEnter
        Me.BackColor = Color.SteelBlue
        RaiseEvent MemberChange(Me, e)
    End Sub


    Private Sub lblMemberName_MouseEnter(sender As Object, e As EventArgs) Handles lblMemberName.MouseEnter
        Me.BackColor = Color.SteelBlue
        RaiseEvent MemberChange(Me, e)
    End Sub

    Private Sub picMemberPhoto_MouseLeave(sender As Object, e As EventArgs) Handles picMemberPhoto.MouseLeave
        ' Leaving either child control resets the highlight.
        Me.BackColor = Color.LightBlue
    End Sub
    Private Sub lblMemberName_MouseLeave(sender As Object, e As EventArgs) Handles lblMemberName.MouseLeave
        Me.BackColor = Color.LightBlue
    End Sub

    Private Sub lblMemberName_Click(sender As Object, e As EventArgs) Handles lblMemberName.Click
        ' Clicks on either child control are raised as this item's own Click, with Me as sender.
        RaiseEvent Click(Me, e)
    End Sub

    Private Sub picMemberPhoto_Click(sender As Object, e As EventArgs) Handles picMemberPhoto.Click
        RaiseEvent Click(Me, e)
    End Sub

    '이벤트처리
    Public Event Click(sender As Object, e As EventArgs)
    Public Event MemberChange(sender As Object, e As EventArgs)

End Class
