' Lets a user submit a change to their registered company details. The business registration
' number is checked first, and a chosen registration-certificate image is shrunk into a temporary
' JPEG. On confirmation the details go to the CS_USER_COMPANYINFO_UPDATE procedure. A positive
' company key from that call starts an FTP upload of the temporary JPEG and a second procedure
' call recording whether the upload succeeded. Saving depends on state set by earlier clicks:
' blnBizNumValidTF from the number check, and the temporary file written when an image is picked.
Imports System.IO
Imports System.Data.SqlClient
Imports FluentFTP

Public Class frmConfigCompanyInfo

    ''' <summary>
    ''' User whose company info is changed; set once in the constructor and used in both procedure
    ''' calls and in the remote file name.
    ''' </summary>
    Dim intUserKey As Integer = 0
    ''' <summary>
    ''' Key returned by the update procedure; a positive value names the uploaded file and is passed
    ''' to the request procedure.
    ''' </summary>
    Dim intCompanyKey As Integer = 0
    ''' <summary>
    ''' Set only by the registration number check; stays False until a check succeeds, and
    ''' fnFormValidCheck refuses to save while it is False.
    ''' </summary>
    Dim blnBizNumValidTF As Boolean = False

    Sub New(Optional UserKey As Integer = 0)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intUserKey = UserKey

        ' Zero, the default, means the logged-in user's key is used instead.
        If intUserKey = 0 Then intUserKey = VARS.VARS_LOGIN_USER_KEY

    End Sub

    Private Sub frmConfigCompanyInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Checks fields in order and stops at the first problem with a single message, ending with a
    ''' Yes/No confirmation. It disables the panel and buttons up front, and the caller re-enables
    ''' them when this returns False.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtCompanyTitle.Text.Length = 0 Or txtOwnerName.Text.Length = 0 Or txtCompanyAddress.Text.Length = 0 Then
            ShowMsg("사업자 정보를 정확히 입력하여 주세요.", vbExclamation)
            Return False
        ElseIf blnBizNumValidTF = False Then
            ShowMsg("사업자등록번호를 확인하여 주세요.", vbExclamation)
            Return False
        ElseIf txtBusinessType.Enabled = True AndAlso txtBusinessType.Text.Length = 0 Then
            ShowMsg("업태를 입력하여 주세요.", vbExclamation)
            Return False
        ElseIf txtBusinessItem.Enabled = True AndAlso txtBusinessItem.Text.Length = 0 Then
            ShowMsg("종목을 입력하여 주세요.", vbExclamation)
            Return False
        ElseIf txteSeroEmail.fnSetEmailAddress.Length = 0 Then
            ShowMsg("이메일 주소를 정확히 입력하여 주세요.", vbExclamation)
            Return False
        ElseIf txtCompanyImage.Text.Length = 0 Then
            ShowMsg("사업자등록증을 등록하여 주세요.", vbExclamation)
            Return False
        ElseIf ShowMsg("회사 정보를 변경하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.No Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Validates the three-part number through fnValidCompanyNumber: -99 means invalid, 1 and 2
    ''' pass, and -1 and -2 fail with their own messages. Any other return matches no case and
    ''' leaves the flag as it was.
    ''' </summary>
    Private Sub btnBizNumValid_Click(sender As Object, e As EventArgs) Handles btnBizNumValid.Click

        If txtBusinessNum1.Text.Length = 0 Or txtBusinessNum2.Text.Length = 0 Or _
            txtBusinessNum3.Text.Length = 0 Then
            ShowMsg("사업자등록번호를 정확히 입력하여 주세요.", vbExclamation)
            blnBizNumValidTF = False
        Else
            ' Parts are joined without separators for the check, e.g. 123, 45 and 67890 give
            ' 1234567890, while the save joins them with hyphens.
            Dim retValid As Integer = RiverControl.RcUserLib.fnValidCompanyNumber(txtBusinessNum1.Text + txtBusinessNum2.Text + txtBusinessNum3.Text)
            If retValid <> -99 Then
                Select Case retValid
                    Case 1 ' success
                        ShowMsg("사업자등록번호가 확인되었습니다.", vbExclamation)
                        blnBizNumValidTF = True

                    Case 2 ' success 간이사업자
                        ShowMsg("사업자등록번호가 확인되었습니다.", vbExclamation)
                        blnBizNumValidTF = True

                        txtBusinessType.Enabled = False
                        txtBusinessItem.Enabled = False

                    Case -1 ' 폐업
                        ShowMsg("폐업한 사업자등록번호입니다. 사업자등록번호를 확인하여 주세요.", vbExclamation)
                        blnBizNumValidTF = False

                    Case -2 ' 등록되지 않은 사업자번호
                        ShowMsg("미등록 사업자등록번호입니다. 사업자등록번호를 확인하여 주세요.", vbExclamation)
                        blnBizNumValidTF = False

                End Select
            Else
                ShowMsg("잘못된 사업자등록번호입니다. 사업자등록번호를 확인하여 주세요.", vbExclamation)
                blnBizNumValidTF = False
            End If
        End If

        ' Once valid, the number boxes and the check button are locked so the checked value cannot
        ' change before saving.
        If blnBizNumValidTF = True Then
            txtBusinessNum1.Enabled = False
            txtBusinessNum2.Enabled = False
            txtBusinessNum3.Enabled = False
            btnBizNumValid.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs validation and saves through the update procedure, then branches on the returned key. A
    ''' positive key starts the upload, -1 means nothing changed, -2 means a request is already
    ''' pending, -3 means the number belongs to another account, and anything else shows a generic
    ''' error.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The scalar result is converted with CInt; a non-numeric result throws and is
            ' reported by the Catch.
            intCompanyKey = CInt(fnGetServerReqScalar("CS_USER_COMPANYINFO_UPDATE", _
                                                 New SqlParameter("@UserKey", intUserKey), _
                                                 New SqlParameter("@CompanyTitle", txtCompanyTitle.Text), _
                                                 New SqlParameter("@OwnerName", txtOwnerName.Text), _
                                                 New SqlParameter("@BusinessNum", txtBusinessNum1.Text + "-" + txtBusinessNum2.Text + "-" + txtBusinessNum3.Text), _
                                                 New SqlParameter("@CompanyAddress", txtCompanyAddress.Text), _
                                                 New SqlParameter("@BusinessType", txtBusinessType.Text), _
                                                 New SqlParameter("@BusinessItem", txtBusinessItem.Text), _
                                                 New SqlParameter("@eSeroEmail", txteSeroEmail.fnSetEmailAddress), _
                                                 New SqlParameter("@CompanyImage", txtCompanyImage.Text)))

            If intCompanyKey > 0 Then
                ' 파일 업데이트 시작
                sbDocUpdate()
            ElseIf intCompanyKey = -1 Then
                ShowMsg("변경된 정보가 없습니다. 입력하신 정보를 다시 한번 확인하여 주세요.", vbExclamation)
            ElseIf intCompanyKey = -2 Then
                ShowMsg("이미 신청한 변경 정보가 있습니다.", vbExclamation)
            ElseIf intCompanyKey = -3 Then
                ShowMsg("다른 계정에 등록된 사업자번호입니다.", vbExclamation)
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", vbExclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Controls disabled by fnFormValidCheck are restored whatever the outcome, including
            ' after sbDocUpdate returns.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#Region "파일업데이트"

    ''' <summary>
    ''' Uploads the temporary JPEG over FTP under the key from the update, then reports the outcome
    ''' to CS_USER_COMPANYINFO_REQUEST. Only a successful upload sets DialogResult to OK.
    ''' </summary>
    Private Sub sbDocUpdate()

        Try
            Me.Cursor = Cursors.WaitCursor
            ProgressBar.Visible = True
            ProgressBar.Invalidate()


            Using client As New FtpClient(FtpHostname, FtpPort, FtpUsername, FtpPassword)

                ' begin uploading the file
                Dim status As FtpStatus

                ' FluentFTP reports progress as a percentage; the value is clamped to 0..100
                ' before it is assigned to the bar.
                Dim progress As Action(Of FtpProgress) = Sub(p)
                                                             If p.Progress = 100 Then
                                                                 ProgressBar.Value = 100
                                                                 ProgressBar.Invalidate()
                                                             Else
                                                                 ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                                                 ProgressBar.Invalidate()
                                                             End If
                                                         End Sub

                client.Connect()

                Dim uploadfile As String = VARS.VARS_PATH + "\Temp\CompanyTemp.jpg"

                ' Files are spread over ten folders by the last digit of the user key, so user
                ' 1234 with company key 56 goes to logo/4/company_1234_56.jpg. An existing file is
                ' overwritten and missing folders are created.
                status = client.UploadFile(uploadfile, FtpWorkDir + "logo/" + (intUserKey Mod 10).ToString + "/company_" + intUserKey.ToString + "_" + intCompanyKey.ToString + ".jpg", FtpRemoteExists.Overwrite, True, FtpVerify.None, progress)

                ' 유저 진행상태확인 추가
                fnGetServerReqScalar("CS_USER_COMPANYINFO_REQUEST", _
                                     New SqlParameter("@UserKey", intUserKey), _
                                     New SqlParameter("@CompanyKey", intCompanyKey), _
                                     New SqlParameter("@UploadOkTF", status = FtpStatus.Success))

                ' The request procedure has already been told the outcome before this branch runs.
                ' Any status other than Success or Failed shows no message and leaves the form
                ' open.
                If status = FtpStatus.Success Then
                    fnAddWorking(WORK_UPDATE, "[설정] 사업자 정보 변경", 0)
                    ShowMsg("사업자 정보 변경 신청이 완료되었습니다. 검수 후 반영되며 업무일 기준 1~2일 소요됩니다.", vbInformation)
                    Me.DialogResult = DialogResult.OK
                ElseIf status = FtpStatus.Failed Then

                    ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", vbExclamation)

                End If

            End Using


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Loads the picked image and scales it down to at most 800 pixels wide, keeping its aspect
    ''' ratio. It saves the result as JPEG to Temp\CompanyTemp.jpg, the file sbDocUpdate later
    ''' uploads.
    ''' </summary>
    Private Sub btnCompanyImageFind_Click(sender As Object, e As EventArgs) Handles btnCompanyImageFind.Click

        Try

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                txtCompanyImage.Text = OpenFileDialog1.FileName

                ' GetFullPath gives native GDI+ (Image.Save) the path without backslashes.
                Dim uploadfile As String = Path.GetFullPath(VARS.VARS_PATH + "\Temp\CompanyTemp.jpg")

                Dim tmpimg As Image = Nothing

                Dim w As Integer = 800
                Dim h As Integer = 80
                Dim canvas As Bitmap = Nothing
                Dim g As Graphics = Nothing
                Dim img As Bitmap = Nothing
                Dim fs As Stream = OpenFileDialog1.OpenFile()

                Try
                tmpimg = Image.FromStream(fs)

                ' Example: 1600x900 gives w = 800 and h = Floor(800*900/1600) = 450, while images
                ' 800 wide or less keep their size.
                If tmpimg.Width > 800 Then
                    w = 800
                    h = Math.Floor(800 * tmpimg.Height / tmpimg.Width)
                Else
                    w = tmpimg.Width
                    h = tmpimg.Height
                End If

                ' The decoded image is copied into a Bitmap, which is then drawn onto a new canvas
                ' at the target size.
                img = New Bitmap(tmpimg)

                canvas = New Bitmap(w, h)
                g = Graphics.FromImage(canvas)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(img, New Rectangle(0, 0, w, h), New Rectangle(0, 0, img.Width, img.Height), GraphicsUnit.Pixel)
                g.Dispose()
                img.Dispose()
                canvas.Save(uploadfile, System.Drawing.Imaging.ImageFormat.Jpeg)
                canvas.Dispose()
                fs.Close()
                Finally
                    ' Releases whatever was created if decoding, drawing or saving throws.
                    If g IsNot Nothing Then g.Dispose()
                    If img IsNot Nothing Then img.Dispose()
                    If canvas IsNot Nothing Then canvas.Dispose()
                    If tmpimg IsNot Nothing Then tmpimg.Dispose()
                    fs.Close()
                End Try

            End If

        Catch ex As Exception
            ' On any failure the path is cleared, so fnFormValidCheck will demand a new image.
            txtCompanyImage.Text = ""
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub
End Class
