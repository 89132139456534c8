Imports System.Drawing.Drawing2D
Imports System.IO
Imports FluentFTP

''' <summary>
''' Collects a corporate applicant's contact details and supporting documents. Each document is
''' uploaded over FTP as soon as it is picked. OK only validates the form, stores the contact fields
''' through a stored procedure and sends admin notifications.
''' </summary>
Public Class frmKsNetRegComDiv2
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Set by the constructor. Zero makes the exterior and interior photos required. Any other
    ''' value disables those pickers and skips their validation. The notification text labels zero
    ''' as a new merchant and other values as another company's or an existing merchant.
    ''' </summary>
    Private intVanDiv As Integer = 0
    ''' <summary>
    ''' Set on the first use of any picker, so the document notice appears only once per form
    ''' instance, even if the user then cancels the file dialog.
    ''' </summary>
    Private blnFileNotice As Boolean = False
    ''' <summary>
    ''' Slot number, 1 to 12, of the file being uploaded. sbCallOpenFile assigns it just before
    ''' calling sbDocUpdate, which reads it to choose which button to mark done or which text box to
    ''' clear. It must therefore be set before every upload.
    ''' </summary>
    Private intFileCount As Integer = 1

    Public Sub New(VanDiv As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intVanDiv = VanDiv
    End Sub

    ''' <summary>
    ''' Fills the carrier combo, resets every attachment tag, locks the photo slots for a nonzero
    ''' VanDiv, then prefills the contact fields from the database.
    ''' </summary>
    Private Sub frmKsNetRegComDiv2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call RiverControl.RcCombo.fnSetComboMobile(cboKsComMobileCom, "통신사")

        txtImageCompany.Tag = ""
        txtImageId.Tag = ""
        txtImageBank.Tag = ""
        txtImageDojang.Tag = ""
        txtImageDojang2.Tag = ""
        txtImageCopy1.Tag = ""
        txtImageCopy2.Tag = ""
        txtImageSign.Tag = ""
        txtImageSign2.Tag = ""
        txtImageInterior.Tag = ""
        txtImageInterior2.Tag = ""
        txtImageEtc.Tag = ""

        ' Any nonzero integer counts as True here. That is the same split as the intVanDiv = 0
        ' test in fnFormValidCheck, so disabled slots are never demanded.
        If intVanDiv Then
            txtImageSign.Enabled = False
            btnImageSign.Enabled = False
            txtImageInterior.Enabled = False
            btnImageInterior.Enabled = False

            txtImageSign2.Enabled = False
            btnImageSign2.Enabled = False
            txtImageInterior2.Enabled = False
            btnImageInterior2.Enabled = False
        End If

        Call UpdateInfo_User()
    End Sub

    ''' <summary>
    ''' Prefills email, mobile, phone and owner name for the logged-in user from two stored
    ''' procedures. If several rows come back, the last row wins, because each pass overwrites the
    ''' text boxes. An empty result leaves the fields blank for the user to type.
    ''' </summary>
    Private Sub UpdateInfo_User()
        Try
            Cursor = Cursors.WaitCursor

            ' 사용자 정보
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SELECT",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    txtKsComEmail.Text = DR("UserEmail").ToString
                    txtKsComMobile.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(DR("UserMobile").ToString)
                    txtKsComTel.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(DR("UserTel").ToString)
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    txtKsComName.Text = DR("OwnerName").ToString
                Next
            End If

        Catch ex As Exception
            ' The error is reported and the form stays open, keeping whatever fields were filled
            ' before the failure.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Locks the panel and both buttons, then returns False at the first empty field after showing
    ''' its message. The caller must re-enable the controls on False. On True they stay locked until
    ''' the Finally block of btnOk_Click.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtKsComName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("대표자 성함을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtKsComEmail.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("이메일 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtKsComMobile.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("휴대폰을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtKsComTel.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf cboKsComMobileCom.fnGetSelectedText.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("통신사를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtImageCompany.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("사업자등록증을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtImageId.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("대표자 신분증 사본을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtImageBank.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("통장 사본을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtImageDojang.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("법인인감증명서를 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf txtImageCopy1.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("법인등기부등본을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        Else
            ' Both exterior and both interior photos are required only when VanDiv is zero,
            ' matching the slots left enabled in Load.
            If intVanDiv = 0 Then
                If txtImageSign.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("현장 외부 #1 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                    Return False
                ElseIf txtImageSign2.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("현장 외부 #2 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                    Return False
                ElseIf txtImageInterior.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("형장 내부 #1 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                    Return False
                ElseIf txtImageInterior2.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("형장 내부 #2 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If

            Return True
        End If
    End Function

    ''' <summary>
    ''' Validates, then calls the insert procedure. A scalar greater than zero counts as success: it
    ''' shows the thank-you message, pushes the notification and closes with OK. Documents are not
    ''' sent here, because each was uploaded when picked.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' Only the contact fields and VanDiv go to the database, and KsComDiv is always 1 on
            ' this form. CInt throws on a DBNull or non-numeric scalar, which the Catch reports.
            If CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_KSCAT_INSERT",
                                          New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                          New SqlClient.SqlParameter("@KsVanDiv", intVanDiv),
                                          New SqlClient.SqlParameter("@KsComDiv", 1),
                                          New SqlClient.SqlParameter("@KsComName", txtKsComName.Text),
                                          New SqlClient.SqlParameter("@KsComTel", txtKsComTel.Text),
                                          New SqlClient.SqlParameter("@KsComEmail", txtKsComEmail.Text),
                                          New SqlClient.SqlParameter("@KsComMobile", txtKsComMobile.Text),
                                          New SqlClient.SqlParameter("@KsComMobileCom", cboKsComMobileCom.fnGetSelectedText))) > 0 Then

                FUNC_MSGBOX.ShowMsg("KSNET 가맹점 신청이 완료되었습니다." + vbNewLine +
                                    "서류 검토 후 빠른 시일내로 연락을 드리도록 하겠습니다." + vbNewLine + vbNewLine + "감사합니다.", MsgBoxStyle.Information)

                ' 2023-07-10 신청 접수 알림 추가
                Dim smsContent As String = "KSNET 가맹점 신청이 접수되었습니다. (법인)" & vbNewLine
                smsContent += "▶솔루션: 샘플FIT" & vbNewLine
                smsContent += "▶사용자: " + VARS_LOGIN_USER_NAME + " (UserKey: " & VARS_LOGIN_USER_KEY & ")" & vbNewLine
                smsContent += "▶대표자: " + txtKsComName.Text & vbNewLine
                smsContent += "▶연락처: " + txtKsComMobile.Text & vbNewLine
                smsContent &= "▶구분: " & IIf(intVanDiv = 0, "가맹점 신규", "타사 또는 기존 가맹점") & vbNewLine

                ' Extra push fields sent with both messages; userKey carries the logged-in key as
                ' text.
                Dim objParam As Dictionary(Of String, String) = New Dictionary(Of String, String)
                objParam.Add("msgType", "userinfo")
                objParam.Add("projectKey", "31")
                objParam.Add("userKey", VARS_LOGIN_USER_KEY.ToString)
                objParam.Add("etcKey", "0")

                ' The same message and parameters go to two admin recipients in turn. If either
                ' call throws, the Catch reports it and DialogResult is not set, even though the
                ' row was already inserted.
                RiverControl.RcSms.fnPushSendAdmin("01000000001", "KSNET", smsContent, objParam)
                RiverControl.RcSms.fnPushSendAdmin("01000000002", "KSNET", smsContent, objParam)

                ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK
                ' to the caller.
                Me.DialogResult = DialogResult.OK
            Else
                FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on every path: success, a zero result or an exception. It unlocks what
            ' fnFormValidCheck locked, so the user can correct the form and retry.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the one-time notice, lets the user pick a file and checks its size limits. It then
    ''' maps the text box to a slot number and remote name and uploads through sbDocUpdate. rtn must
    ''' be one of the twelve attachment boxes, since the slot is chosen by its Name.
    ''' </summary>
    Private Sub sbCallOpenFile(rtn As RiverControl.RiverTextBox)
        Try
            If Not blnFileNotice Then
                blnFileNotice = True
                Dim frm As frmKsNetDocumentNotice = New frmKsNetDocumentNotice()
                frm.ShowDialog()
            End If

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Clearing before the checks means a rejected file leaves the slot empty, so
                ' validation asks for it again instead of keeping an earlier name.
                rtn.Text = ""
                rtn.Tag = ""

                Dim infoReader As System.IO.FileInfo

                infoReader = New System.IO.FileInfo(OpenFileDialog1.FileName)
                ' Lowercased without its dot, e.g. "Scan.PDF" gives "pdf". The same value ends the
                ' remote file name.
                Dim strExtension As String = infoReader.Extension.ToLower.Replace(".", "")

                ' PDFs pass at any size. Other files need at least 1024 × 50 = 51,200 bytes, so a
                ' 40 KB JPEG is refused while a 40 KB PDF is accepted.
                If strExtension.Equals("pdf") OrElse infoReader.Length >= 1024 * 50 Then
                Else
                    FUNC_MSGBOX.ShowMsg("첨부파일은 50KB 이상의 선명한 이미지를 등록하여 주세요." + vbNewLine + "(카카오톡 등으로 전달 받은 이미지는 반드시 원본 이미지를 첨부하여 주시기 바랍니다.)", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' The upper bound covers every type: 1024 × 1024 × 8 = 8,388,608 bytes. A file of
                ' exactly that size still passes.
                If infoReader.Length <= 1024 * 1024 * 8 Then
                Else
                    FUNC_MSGBOX.ShowMsg("첨부파일은 최대 8MB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' Only the short name is shown; the full path in FileName is what gets uploaded.
                rtn.Text = OpenFileDialog1.SafeFileName
                ProgressBar.Visible = True
                ProgressBar.Value = 0
                ProgressBar.Invalidate()

                Dim targetName As String = ""

                ' Each box maps to a slot and a numbered remote name. The second sign and interior
                ' photos reuse prefixes 8 and 9 with a "2" suffix, but take slots 11 and 12 to
                ' match the array order in the Catch of sbDocUpdate.
                Select Case rtn.Name
                    Case "txtImageCompany"
                        intFileCount = 1
                        targetName = "1사업자등록증." + strExtension

                    Case "txtImageId"
                        intFileCount = 2
                        targetName = "2대표자신분증." + strExtension

                    Case "txtImageBank"
                        intFileCount = 3
                        targetName = "3통장사본." + strExtension

                    Case "txtImageDojang"
                        intFileCount = 4
                        targetName = "4법인인감증명서." + strExtension

                    Case "txtImageDojang2"
                        intFileCount = 5
                        targetName = "5사용인감계." + strExtension

                    Case "txtImageCopy1"
                        intFileCount = 6
                        targetName = "6법인등기부등본." + strExtension

                    Case "txtImageCopy2"
                        intFileCount = 7
                        targetName = "7주주명부." + strExtension

                    Case "txtImageSign"
                        intFileCount = 8
                        targetName = "8매장간판." + strExtension

                    Case "txtImageInterior"
                        intFileCount = 9
                        targetName = "9매장실내." + strExtension

                    Case "txtImageEtc"
                        intFileCount = 10
                        targetName = "10기타." + strExtension

                    Case "txtImageSign2"
                        intFileCount = 11
                        targetName = "8매장간판2." + strExtension

                    Case "txtImageInterior2"
                        intFileCount = 12
                        targetName = "9매장실내2." + strExtension

                End Select

                Call sbDocUpdate(OpenFileDialog1.FileName, targetName)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads one local file to the user's KSNET folder and updates the slot given by
    ''' intFileCount. Success disables its picker button. A Failed status or an exception clears its
    ''' text box, so validation asks for it again.
    ''' </summary>
    Private Sub sbDocUpdate(strFileName As String, strTargetFile As String)
        Try
            Cursor = Cursors.WaitCursor

            ProgressBar.Visible = True
            ProgressBar.Invalidate()

            ' Using disposes the client, ending the connection even when the upload throws.
            Using client As New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort,
                                          VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)
                ' Progress arrives as a percentage and is clamped to 0..100 before assignment, as
                ' Value rejects numbers outside the bar's range. CInt rounds, so 49.6 shows as 50.
                Dim updateProgress As Action(Of FtpProgress) = Sub(p)
                                                                   If p.Progress = 100 Then
                                                                       ProgressBar.Value = 100
                                                                       ProgressBar.Invalidate()
                                                                   Else
                                                                       ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                                                       ProgressBar.Invalidate()
                                                                   End If
                                                               End Sub
                client.Connect()

                ' Mod binds tighter than &, so user key 1234 uploads to ksnet/4/1234/1사업자등록증.pdf
                ' under the work dir. Overwrite replaces a same-named file, and True creates
                ' missing folders.
                Dim status = client.UploadFile(strFileName, VARS_FTP.FtpWorkDir & "ksnet/" & VARS_LOGIN_USER_KEY Mod 10 & "/" & VARS_LOGIN_USER_KEY & "/" & strTargetFile,
                                               FtpRemoteExists.Overwrite, True, FtpVerify.None, updateProgress)

                ' Success locks the slot's button and changes its text, so the same slot cannot be
                ' uploaded again. A status other than Success or Failed changes nothing.
                If status = FtpStatus.Success Then
                    ' 업로드 완료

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
                            btnImageDojang.Text = "전송 완료"
                            btnImageDojang.Enabled = False
                        Case 5
                            btnImageDojang2.Text = "전송 완료"
                            btnImageDojang2.Enabled = False
                        Case 6
                            btnImageCopy1.Text = "전송 완료"
                            btnImageCopy1.Enabled = False
                        Case 7
                            btnImageCopy2.Text = "전송 완료"
                            btnImageCopy2.Enabled = False
                        Case 8
                            btnImageSign.Text = "전송 완료"
                            btnImageSign.Enabled = False

                        Case 9
                            btnImageInterior.Text = "전송 완료"
                            btnImageInterior.Enabled = False

                        Case 10
                            btnImageEtc.Text = "전송 완료"
                            btnImageEtc.Enabled = False

                        Case 11
                            btnImageSign2.Text = "전송 완료"
                            btnImageSign2.Enabled = False

                        Case 12
                            btnImageInterior2.Text = "전송 완료"
                            btnImageInterior2.Enabled = False
                    End Select
                ElseIf status = FtpStatus.Failed Then
                    ' Clearing the name makes fnFormValidCheck demand the document again if its
                    ' slot is required.
                    Select Case intFileCount
                        Case 1
                            txtImageCompany.Text = ""

                        Case 2
                            txtImageId.Text = ""

                        Case 3
                            txtImageBank.Text = ""

                        Case 4
                            txtImageDojang.Text = ""

                        Case 5
                            txtImageDojang2.Text = ""

                        Case 6
                            txtImageCopy1.Text = ""

                        Case 7
                            txtImageCopy2.Text = ""

                        Case 8
                            txtImageSign.Text = ""

                        Case 9
                            txtImageInterior.Text = ""

                        Case 10
                            txtImageEtc.Text = ""

                        Case 11
                            txtImageSign2.Text = ""

                        Case 12
                            txtImageInterior2.Text = ""
                    End Select

                    FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            End Using

        Catch ex As Exception
            ' The array follows slot order, so index intFileCount - 1 is the box being uploaded,
            ' e.g. slot 11 clears txtImageSign2.
            Dim txtFiles() As RiverControl.RiverTextBox = {txtImageCompany, txtImageId, txtImageBank, txtImageDojang, txtImageDojang2, txtImageCopy1, txtImageCopy2, txtImageSign, txtImageInterior, txtImageEtc, txtImageSign2, txtImageInterior2}
            txtFiles(intFileCount - 1).Text = ""
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Hides the bar on every path, including rejected or failed uploads.
            ProgressBar.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Required business registration slot; opens the picker with no prompt.
    ''' </summary>
    Private Sub btnImageCompany_Click(sender As Object, e As EventArgs) Handles btnImageCompany.Click
        sbCallOpenFile(txtImageCompany)
    End Sub

    Private Sub btnImageId_Click(sender As Object, e As EventArgs) Handles btnImageId.Click
        ' Any answer but Yes cancels before the notice or file dialog opens.
        If FUNC_MSGBOX.ShowMsg("주민번호 뒷자리 등이 마스킹 되지 않은 이미지를 준비하여 주세요.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        sbCallOpenFile(txtImageId)
    End Sub

    Private Sub btnImageBank_Click(sender As Object, e As EventArgs) Handles btnImageBank.Click
        sbCallOpenFile(txtImageBank)
    End Sub

    Private Sub btnImageDojang_Click(sender As Object, e As EventArgs) Handles btnImageDojang.Click
        sbCallOpenFile(txtImageDojang)
    End Sub

    Private Sub btnImageDojang2_Click(sender As Object, e As EventArgs) Handles btnImageDojang2.Click
        sbCallOpenFile(txtImageDojang2)
    End Sub

    Private Sub btnImageCopy1_Click(sender As Object, e As EventArgs) Handles btnImageCopy1.Click
        ' Same Yes-only gate as the ID slot, with its own reminder about the document's contents.
        If FUNC_MSGBOX.ShowMsg("모든 임원이 출력된 이미지를 준비하여 주세요.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        sbCallOpenFile(txtImageCopy1)
    End Sub

    Private Sub btnImageCopy2_Click(sender As Object, e As EventArgs) Handles btnImageCopy2.Click
        If FUNC_MSGBOX.ShowMsg("법인 인감 도장이 찍힌 이미지를 준비하여 주세요.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        sbCallOpenFile(txtImageCopy2)
    End Sub

    Private Sub btnImageSign_Click(sender As Object, e As EventArgs) Handles btnImageSign.Click
        ' Only shown when VanDiv is zero, since Load disables this button otherwise.
        If FUNC_MSGBOX.ShowMsg("설치된 간판을 포함한 사진을 첨부하여 주세요.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        sbCallOpenFile(txtImageSign)
    End Sub

    ''' <summary>
    ''' The second exterior photo opens the picker directly, with no confirmation prompt.
    ''' </summary>
    Private Sub btnImageSign2_Click(sender As Object, e As EventArgs) Handles btnImageSign2.Click
        sbCallOpenFile(txtImageSign2)
    End Sub

    Private Sub btnImageInterior_Click(sender As Object, e As EventArgs) Handles btnImageInterior.Click
        If FUNC_MSGBOX.ShowMsg("업종을 확인할 수 있는 사진을 첨부하여 주세요.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        sbCallOpenFile(txtImageInterior)
    End Sub

    Private Sub btnImageInterior2_Click(sender As Object, e As EventArgs) Handles btnImageInterior2.Click
        sbCallOpenFile(txtImageInterior2)
    End Sub

    ''' <summary>
    ''' Extra document slot; validation never requires it, but a picked file is uploaded like the
    ''' others.
    ''' </summary>
    Private Sub btnImageEtc_Click(sender As Object, e As EventArgs) Handles btnImageEtc.Click
        sbCallOpenFile(txtImageEtc)
    End Sub
End Class
