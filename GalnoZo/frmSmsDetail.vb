' Shows the details of one sent text message. The constructor stores a message index and a send
' date, and the form's Load event uses them, together with the program code and the logged-in user
' key, to query a stored procedure. The first returned row fills the read-only fields. When that
' row names an attached file, the image is downloaded, scaled into the picture box and shown in a
' panel. Clicking the picture opens it in a separate viewer window.
Imports System.Data.SqlClient
Imports RiverControl.RcUserLib
Public Class frmSmsDetail
    ''' <summary>
    ''' Set only by the constructor and read only by the query on Load, so the form must be built
    ''' with the message's index and send date.
    ''' </summary>
    Dim intSmsIdx As Integer = 0
    Dim strSendDate As String = ""
    Public Sub New(ByVal inSmsIdx As Integer, ByVal inSendDate As String)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intSmsIdx = inSmsIdx
        strSendDate = inSendDate
    End Sub
#Region "Form Event"
    Private Sub frmSmsDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UpdateList_SMS()
    End Sub
#End Region
#Region "Other Function"
    Private Sub UpdateList_SMS()
        Try
            Cursor = Cursors.WaitCursor
            dt = fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL",
                                     New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@SmsIdx", intSmsIdx),
                                     New SqlClient.SqlParameter("@SendDate", strSendDate))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' "S" shows SMS. "L" or "M" shows MMS when file1 holds a value and LMS when it
                    ' is empty. Any other code leaves the box unchanged.
                    Select Case row("SendDiv").ToString
                        Case "S"
                            txtSendDiv.Text = "SMS"
                        Case "L", "M"
                            If row("file1").ToString.Length = 0 Then
                                txtSendDiv.Text = "LMS"
                            Else
                                txtSendDiv.Text = "MMS"
                            End If
                    End Select
                    txtPhone.Text = fnFormatPhoneNumber(row("Phone").ToString)
                    txtSender.Text = fnFormatPhoneNumber(row("Sender").ToString)
                    txtMessage.Text = row("Message").ToString
                    If row("file1").ToString.Length > 0 Then
                        Dim strImagePath As String = row("file1").ToString
                        ' A relative file name is joined to a fixed base address, while a value
                        ' already starting with "http" is used unchanged.
                        If strImagePath.StartsWith("http") = False Then
                            strImagePath = String.Format("http://mms.example/Service/VitaminFit/mms/{0}", strImagePath)
                        End If
                        sbImageValidate(fnGetUrlImage(strImagePath))
                        ' Narrows the message box to make room for the image panel shown next to
                        ' it.
                        txtMessage.Size = New Size(256, 232)
                        pnlMmsImage.Visible = True
                    End If
                    ' A result of "-1" means in progress (blue), "6", "06" or "1000" means success
                    ' (green), and any other value means failure, with the row's ResultText as the
                    ' description.
                    Select Case row("Result").ToString
                        Case "-1"   '전송중
                            txtResult.Text = "전송중"
                            txtResult.ForeColor = Color.DodgerBlue
                            txtResultDesc.fnSetText = "휴대폰 상태에 따라 72시간(LG U+는 8일)까지 결과를 기다립니다."
                        Case "6", "06", "1000"
                            txtResult.Text = "성공"
                            txtResult.ForeColor = Color.MediumSeaGreen
                            txtResultDesc.fnSetText = "만약 실제 미수신된 경우 개별 스팸함 또는 통신사로 확인하셔야 합니다."
                        Case Else
                            txtResult.Text = "실패"
                            txtResult.ForeColor = Color.OrangeRed
                            txtResultDesc.fnSetText = row("ResultText").ToString
                    End Select
                    txtSendDate.Text = row("SendDate").ToString
                    txtResultDate.Text = row("ResDate").ToString
                    ' Only the first row is displayed and any later rows are ignored.
                    Exit For
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Runs even when the query or the display throws, so the wait cursor is always
            ' cleared.
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub sbImageValidate(ByVal imgMember As Image)
        Try
            Dim intWidth As Integer = imgMember.Size.Width
            Dim intHeight As Integer = imgMember.Size.Height
            Dim intWidth_Pic As Integer = picMmsImage.Size.Width
            Dim intHeight_Pic As Integer = picMmsImage.Size.Height
            ' Uses floating division, so the ratios are not truncated. For a 200x100 box and a
            ' 400x400 image, 2 > 1 gives a height of 400/400*200 = 200 and a width of 200, so the
            ' image covers the whole box and is centred at y = -50.
            If intWidth_Pic / intHeight_Pic > intWidth / intHeight Then
                intHeight = CInt(intHeight / intWidth * intWidth_Pic)
                intWidth = intWidth_Pic
            Else
                intWidth = CInt(intWidth / intHeight * intHeight_Pic)
                intHeight = intHeight_Pic
            End If
            ' PictureBox 사이즈 조절
            picMmsImage.Size = New Size(intWidth, intHeight)

            ' PictureBox 좌표 조절
            picMmsImage.Location = New Point(CInt((intWidth_Pic - intWidth) / 2), CInt((intHeight_Pic - intHeight) / 2))
            ' Assigned only after the resize succeeds. If the image is Nothing, reading its Size
            ' throws, and the empty handler leaves the box without an image.
            picMmsImage.Image = imgMember
        Catch ex As Exception

        End Try
    End Sub
    Private Sub picMmsImage_Click(sender As Object, e As EventArgs) Handles picMmsImage.Click
        ' The viewer opens only when an image was loaded, and it is shown modelessly with this
        ' form's icon.
        If picMmsImage.Image IsNot Nothing Then
            Try
                Dim frm As New RiverControl.frmPhotoView(Me.Icon, picMmsImage.Image)
                frm.Show()
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If

    End Sub
#End Region

End Class
