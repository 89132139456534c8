Imports System.Data.SqlClient
Imports FluentFTP
Imports System.IO

''' <summary>
''' Modal form that collects the owner's contact details and up to eight document images for a KSNET
''' merchant application. Each image is uploaded by FTP as soon as it is picked, and the application
''' row is inserted only when OK is pressed.
''' </summary>
Public Class frmKsNetRegComDiv1

    ''' <summary>
    ''' 0 = 가맹점신규
    ''' 1 = 타사 또는 기존 가맹점
    ''' </summary>
    ''' <remarks></remarks>
    Dim intVanDiv As Integer = 0

    ''' <summary>
    ''' Set once the document notice dialog has been shown, so the notice appears only before the
    ''' first file pick on this form instance.
    ''' </summary>
    Dim blnFileNotice As Boolean = False

    ''' <summary>
    ''' Shared by sbCallOpenFile and sbDocUpdate. It holds the slot number (1 to 8) of the file
    ''' being uploaded, so sbDocUpdate knows which button to mark as done or which text box to
    ''' clear. sbCallOpenFile must set it before calling sbDocUpdate.
    ''' </summary>
    Dim intFileCount As Integer = 1

    Public Sub New(ByVal VanDiv As Integer)
        InitializeComponent()
        intVanDiv = VanDiv
    End Sub

    Private Sub frmKsNetRegComDiv1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Fills the mobile carrier combo. The validation later reads its selected text, so an
        ' empty selection blocks submission.
        Call RiverControl.RcCombo.fnSetComboMobile(cboKsComMobileCom, "통신사")

        txtImageCompany.Tag = ""
        txtImageId.Tag = ""
        txtImageBank.Tag = ""
        txtImageSign.Tag = ""
        txtImageSign2.Tag = ""
        txtImageInterior.Tag = ""
        txtImageInterior2.Tag = ""
        txtImageEtc.Tag = ""

        ' Existing-merchant applications do not need site photos, so the sign and interior slots
        ' are disabled here. fnFormValidCheck checks those same four boxes only when intVanDiv is
        ' 0.
        If intVanDiv <> 0 Then
            txtImageSign.Enabled = False
            btnImageSign.Enabled = False
            txtImageInterior.Enabled = False
            btnImageInterior.Enabled = False
            txtImageSign2.Enabled = False
            btnImageSign2.Enabled = False
            txtImageInterior2.Enabled = False
            btnImageInterior2.Enabled = False
        End If

        ' Pre-fills the contact fields from the logged-in user's records, so the user usually only
        ' picks the carrier and attaches files.
        Call UpdateInfo_User()

    End Sub

    ''' <summary>
    ''' Runs two stored procedures keyed on VARS_LOGIN_USER_KEY and copies the results into the text
    ''' boxes. dt is not declared here, so both queries overwrite the same shared table object.
    ''' </summary>
    Private Sub UpdateInfo_User()

        Try

            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SELECT", New SqlParameter() {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})
            If dt.Rows.Count > 0 Then
                ' If several rows come back, each one overwrites the boxes, so the last row's
                ' values remain. With zero rows, the boxes keep whatever they held.
                For Each DR As DataRow In dt.Rows
                    txtKsComEmail.Text = DR("UserEmail").ToString
                    txtKsComMobile.Text = RcUserLib.fnFormatPhoneNumber(DR("UserMobile").ToString)
                    txtKsComTel.Text = RcUserLib.fnFormatPhoneNumber(DR("UserTel").ToString)
                Next
            End If

            ' The representative's name comes from the company-info procedure, not from the user
            ' record, which is why there is a second query.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT", New SqlParameter() {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    txtKsComName.Text = DR("OwnerName").ToString
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#Region "FORM SAVE DATA"

    ''' <summary>
    ''' Returns False at the first empty required field and shows its message. The checks run in
    ''' order: name, email, mobile, phone, carrier, then the three always-required documents, then
    ''' the four site photos when intVanDiv is 0. A document counts as present when its text box is
    ''' non-empty, which sbCallOpenFile and sbDocUpdate keep only for accepted, uploaded files.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        ' Input is locked at the start of validation. This function never unlocks it, so the
        ' caller must re-enable pnlMain and the buttons on both the failure and the success path.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtKsComName.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("대표자 성함을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtKsComEmail.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("이메일 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtKsComMobile.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("휴대폰을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtKsComTel.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If cboKsComMobileCom.fnGetSelectedText.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("통신사를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtImageCompany.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("사업자등록증을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtImageId.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("대표자 신분증 사본을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtImageBank.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("통장 사본을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If intVanDiv = 0 Then
            If txtImageSign.Text.Length = 0 Then
                Call FUNC_MSGBOX.ShowMsg("현장 외부 #1 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
            If txtImageSign2.Text.Length = 0 Then
                Call FUNC_MSGBOX.ShowMsg("현장 외부 #2 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
            If txtImageInterior.Text.Length = 0 Then
                Call FUNC_MSGBOX.ShowMsg("형장 내부 #1 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
            If txtImageInterior2.Text.Length = 0 Then
                Call FUNC_MSGBOX.ShowMsg("형장 내부 #2 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' On failure the controls locked by fnFormValidCheck are restored here, because the
        ' Finally block below is never reached on this path.
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Dim intRtn As Integer = 0

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Inserts the application with @KsComDiv fixed at 0. The scalar result is read as the
            ' new row's key or a count, and only a value above 0 counts as success. The uploaded
            ' files are not sent here; they were already placed by FTP under this user's folder.
            intRtn = DBCONN.fnGetExecProcScalar(0, "CS_USER_KSCAT_INSERT", New SqlParameter() {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                               New SqlParameter("@KsVanDiv", intVanDiv),
                                                                               New SqlParameter("@KsComDiv", 0),
                                                                               New SqlParameter("@KsComName", txtKsComName.Text),
                                                                               New SqlParameter("@KsComTel", txtKsComTel.Text),
                                                                               New SqlParameter("@KsComEmail", txtKsComEmail.Text),
                                                                               New SqlParameter("@KsComMobile", txtKsComMobile.Text),
                                                                               New SqlParameter("@KsComMobileCom", cboKsComMobileCom.fnGetSelectedText)})
            If intRtn > 0 Then

                Call FUNC_MSGBOX.ShowMsg("KSNET 가맹점 신청이 완료되었습니다." & vbCrLf &
                                         "서류 검토 후 빠른 시일내로 연락을 드리도록 하겠습니다." & vbCrLf & vbCrLf &
                                         "감사합니다.", MsgBoxStyle.Information)

                ' Builds the admin notification text. The IIf mirrors the intVanDiv meaning: 0
                ' gives the new-merchant label, and any other value gives the existing-merchant
                ' label.
                Dim strMsgText As String = "KSNET 가맹점 신청이 접수되었습니다. (개인)" & vbCrLf
                strMsgText &= "▶솔루션: 엔트로FIT" & vbCrLf
                strMsgText &= "▶사용자: " & VARS_LOGIN_USER_NAME & " (UserKey: " & VARS_LOGIN_USER_KEY & ")" & vbCrLf
                strMsgText &= "▶대표자: " & txtKsComName.Text & vbCrLf
                strMsgText &= "▶연락처: " & txtKsComMobile.Text & vbCrLf
                strMsgText &= "▶구분: " & IIf(intVanDiv = 0, "가맹점 신규", "타사 또는 기존 가맹점") & vbCrLf

                ' Extra push payload. projectKey is the fixed value 31 and etcKey is "0"; the same
                ' dictionary is reused for both sends below.
                Dim objParam As New Dictionary(Of String, String)
                objParam.Add("msgType", "userinfo")
                objParam.Add("projectKey", 31.ToString)
                objParam.Add("userKey", VARS_LOGIN_USER_KEY.ToString)
                objParam.Add("etcKey", "0")

                ' The same message and payload go to two admin recipients, one after the other. If
                ' the first send throws, the second is skipped and the Catch reports the error,
                ' even though the insert has already succeeded.
                Call RcSms.fnPushSendAdmin("01000000001", "KSNET", strMsgText, objParam)
                Call RcSms.fnPushSendAdmin("01000000002", "KSNET", strMsgText, objParam)

                ' Setting DialogResult closes a form shown with ShowDialog and gives OK to the
                ' caller. This happens only after a successful insert.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on success, failure and exception. It undoes the locking done in
            ' fnFormValidCheck so the form stays usable if it is still open.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region


#Region "#KSNET 제출서류"

    ''' <summary>
    ''' Lets the user pick a file for the slot that rtn represents, checks its size, maps the slot
    ''' to a fixed remote file name and slot number, then uploads it synchronously with sbDocUpdate.
    ''' </summary>
    Private Sub sbCallOpenFile(rtn As RiverControl.RiverTextBox)

        Try

            ' The flag is set before the notice is shown, so closing the notice in any way still
            ' counts as having seen it.
            If blnFileNotice = False Then
                blnFileNotice = True
                Call New frmKsNetDocumentNotice().ShowDialog()
            End If

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                ' The slot is cleared before the size checks, so a rejected file leaves the box
                ' empty and validation will treat the document as missing.
                rtn.Text = ""
                rtn.Tag = ""

                Dim file_info = New FileInfo(OpenFileDialog1.FileName)
                Dim ext As String = file_info.Extension.ToLower.Replace(".", "")

                ' Non-PDF files under 51200 bytes (50 KB) are rejected as too blurry. PDFs skip
                ' this minimum. Any file, PDF or not, over 8388608 bytes (8 MB) is then rejected.
                ' For example, a 40,000-byte jpg is refused, a 40,000-byte pdf passes, and a
                ' 9,000,000-byte pdf is refused.
                If ext.Equals("pdf") = False AndAlso file_info.Length < 51200 Then
                    'jpg, jpeg
                    Call FUNC_MSGBOX.ShowMsg("첨부파일은 50KB 이상의 선명한 이미지를 등록하여 주세요." & vbCrLf &
                                             "(카카오톡 등으로 전달 받은 이미지는 반드시 원본 이미지를 첨부하여 주시기 바랍니다.)", MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf file_info.Length > 8388608 Then
                    Call FUNC_MSGBOX.ShowMsg("첨부파일은 최대 8MB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' Only the file name, without its folder, is shown. A non-empty Text is what marks
                ' the slot as filled for fnFormValidCheck.
                rtn.Text = OpenFileDialog1.SafeFileName

                ProgressBar.Visible = True
                ProgressBar.Value = 0
                ProgressBar.Invalidate()

                Dim doc_name As String = ""

                ' The slot number chosen here must match the Select Case blocks in sbDocUpdate and
                ' the order of the boxes array in its Catch. The numbered prefix orders the
                ' documents in the remote folder, and the extension keeps the picked file's type;
                ' for example, a bank photo named scan.JPG becomes 3통장사본.jpg.
                Select Case rtn.Name
                    Case "txtImageCompany"
                        intFileCount = 1
                        doc_name = "1사업자등록증." & ext
                    Case "txtImageId"
                        intFileCount = 2
                        doc_name = "2대표자신분증." & ext
                    Case "txtImageBank"
                        intFileCount = 3
                        doc_name = "3통장사본." & ext
                    Case "txtImageSign"
                        intFileCount = 4
                        doc_name = "4매장간판." & ext
                    Case "txtImageInterior"
                        intFileCount = 5
                        doc_name = "5매장실내." & ext
                    Case "txtImageEtc"
                        intFileCount = 6
                        doc_name = "6기타." & ext
                    ' The second sign and interior photos reuse the 4 and 5 name prefixes with a
                    ' "2" suffix, but they have their own slot numbers 7 and 8.
                    Case "txtImageSign2"
                        intFileCount = 7
                        doc_name = "4매장간판2." & ext
                    Case "txtImageInterior2"
                        intFileCount = 8
                        doc_name = "5매장실내2." & ext
                End Select

                ' Uploads from the full local path. The remote name comes only from the slot, so
                ' picking again for the same slot replaces the earlier upload.
                Call sbDocUpdate(OpenFileDialog1.FileName, doc_name)

            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uploads strFileName to a per-user remote folder and updates the slot given by intFileCount.
    ''' Success disables that slot's button; failure or an exception clears its text box so
    ''' validation will demand the document again.
    ''' </summary>
    Private Sub sbDocUpdate(strFileName As String, strTargetFile As String)

        Try

            Me.Cursor = Cursors.WaitCursor
            ProgressBar.Visible = True
            ProgressBar.Invalidate()

            ' The connection is opened for this one upload and disposed at the end of the Using
            ' block.
            Using ftp As New FluentFTP.FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)

                ' Progress callback for UploadFile. The reported percentage is clamped to 0 to 100
                ' before it is assigned, so an out-of-range report cannot push the bar past its
                ' bounds.
                Dim progress = New Action(Of FtpProgress)(Sub(p)
                                                              If (p.Progress = 100) Then
                                                                  ProgressBar.Value = 100
                                                                  ProgressBar.Invalidate()
                                                              Else
                                                                  ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                                                  ProgressBar.Invalidate()
                                                              End If
                                                          End Sub)

                ftp.Connect()

                ' Mod binds tighter than &, so the folder is the user key's last digit and then
                ' the full key. For example, key 1234 uploads to FtpWorkDir &
                ' "ksnet/4/1234/1사업자등록증.pdf". Overwrite replaces an earlier file, True creates
                ' missing folders, and no post-upload verification is done.
                Dim uploadStatus = ftp.UploadFile(strFileName, VARS_FTP.FtpWorkDir & "ksnet/" & VARS_LOGIN_USER_KEY Mod 10 & "/" & VARS_LOGIN_USER_KEY & "/" & strTargetFile, FtpRemoteExists.Overwrite, True, FtpVerify.None, progress)

                If uploadStatus = FtpStatus.Success Then

                    ' A successful slot's button is disabled, so that document cannot be replaced
                    ' while the form stays open.
                    Select Case intFileCount
                        Case 1
                            btnImageCompany.Text = "전송 완료"
                            btnImageCompany.Enabled = False
                        Case 2
                            btnImageId.Text = "전송 완료"
                            btnImageId.Enabled = False
                        Case 3
                            btnImageBank.Text = "전송 완료"
                            btnImageBank.Enabled = False
                        Case 4
                            btnImageSign.Text = "전송 완료"
                            btnImageSign.Enabled = False
                        Case 5
                            btnImageInterior.Text = "전송 완료"
                            btnImageInterior.Enabled = False
                        Case 6
                            btnImageEtc.Text = "전송 완료"
                            btnImageEtc.Enabled = False
                        Case 7
                            btnImageSign2.Text = "전송 완료"
                            btnImageSign2.Enabled = False
                        Case 8
                            btnImageInterior2.Text = "전송 완료"
                            btnImageInterior2.Enabled = False
                    End Select

                ElseIf uploadStatus = FtpStatus.Failed Then

                    ' The text box is cleared, but the button stays enabled, so the user can pick
                    ' the file again.
                    Select Case intFileCount
                        Case 1
                            txtImageCompany.Text = ""
                        Case 2
                            txtImageId.Text = ""
                        Case 3
                            txtImageBank.Text = ""
                        Case 4
                            txtImageSign.Text = ""
                        Case 5
                            txtImageInterior.Text = ""
                        Case 6
                            txtImageEtc.Text = ""
                        Case 7
                            txtImageSign2.Text = ""
                        Case 8
                            txtImageInterior2.Text = ""
                    End Select

                    Call FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)

                End If

            End Using

        Catch ex As Exception
            ' The array order follows the slot numbers, so intFileCount - 1 indexes the matching
            ' box. For example, slot 7 maps to index 6, which is txtImageSign2.
            Dim boxes = {txtImageCompany, txtImageId, txtImageBank, txtImageSign, txtImageInterior, txtImageEtc, txtImageSign2, txtImageInterior2}
            boxes(intFileCount - 1).Text = ""
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Hides the bar on every outcome. sbCallOpenFile showed it before the upload started.
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Each button passes its own text box. The box's Name is what selects the slot in
    ''' sbCallOpenFile.
    ''' </summary>
    Private Sub btnImageCompany_Click(sender As Object, e As EventArgs) Handles btnImageCompany.Click
        Call sbCallOpenFile(txtImageCompany)
    End Sub

    Private Sub btnImageId_Click(sender As Object, e As EventArgs) Handles btnImageId.Click
        ' The file dialog opens only if the user answers Yes to this reminder. Any other answer
        ' leaves the slot unchanged.
        If FUNC_MSGBOX.ShowMsg("주민번호 뒷자리 등이 마스킹 되지 않은 이미지를 준비하여 주세요.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.Yes Then
            Call sbCallOpenFile(txtImageId)
        End If
    End Sub

    Private Sub btnImageBank_Click(sender As Object, e As EventArgs) Handles btnImageBank.Click
        Call sbCallOpenFile(txtImageBank)
    End Sub

    Private Sub btnImageSign_Click(sender As Object, e As EventArgs) Handles btnImageSign.Click
        If FUNC_MSGBOX.ShowMsg("설치된 간판을 포함한 사진을 첨부하여 주세요.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.Yes Then
            Call sbCallOpenFile(txtImageSign)
        End If
    End Sub

    ''' <summary>
    ''' The second photos open the file dialog directly, with no confirmation step, unlike their
    ''' first counterparts.
    ''' </summary>
    Private Sub btnImageSign2_Click(sender As Object, e As EventArgs) Handles btnImageSign2.Click
        Call sbCallOpenFile(txtImageSign2)
    End Sub

    Private Sub btnImageInterior_Click(sender As Object, e As EventArgs) Handles btnImageInterior.Click
        If FUNC_MSGBOX.ShowMsg("업종을 확인할 수 있는 사진을 첨부하여 주세요.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.Yes Then
            Call sbCallOpenFile(txtImageInterior)
        End If
    End Sub

    Private Sub btnImageInterior2_Click(sender As Object, e As EventArgs) Handles btnImageInterior2.Click
        Call sbCallOpenFile(txtImageInterior2)
    End Sub

    Private Sub btnImageEtc_Click(sender As Object, e As EventArgs) Handles btnImageEtc.Click
        Call sbCallOpenFile(txtImageEtc)
    End Sub

#End Region

End Class
