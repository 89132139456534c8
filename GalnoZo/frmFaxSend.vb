' A dialog for sending a fax to one member. The user picks a sender number, a title, an attachment
' and an optional reserved time. When OK is pressed, sbSendSms validates the form and gets a new
' fax index from a stored procedure. sbDocUpdate then uploads the attachment over FTP under a name
' built from that index, and sbUpdateFax registers the fax and reports the result. intFaxIdx and
' strFileName carry state through these steps. The remote path in sbDocUpdate and the @FileName
' value in sbUpdateFax are both built from the month folder, user key, index and extension.
Imports GalnoZo.VARS
Imports GalnoZo.VARS_FTP

Imports System.Data.SqlClient
Imports System.IO

Imports System.Net.Mail
Imports FluentFTP
Imports RiverControl.RcUserLib
Imports RiverControl.RcCode

Public Class frmFaxSend
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Holds the index returned by the first stored procedure. It names the uploaded file and
    ''' identifies the fax in CS_SMS_FAX_SEND.
    ''' </summary>
    Dim intFaxIdx As Integer = 0
    Dim intMemberKey As Integer = 0
    Dim strMemberName As String = ""
    Dim strFaxNumber As String = ""
    Dim strFaxTitle As String = ""
    Dim strFileName As String = ""

    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    ''' <summary>
    ''' The caller supplies the recipient and can pre-attach a file. With an empty FileName the user
    ''' must attach one before sending.
    ''' </summary>
    Public Sub New(ByVal MemberKey As Integer, ByVal MemberName As String, ByVal SeedMobile As String, Optional FaxTitle As String = "", Optional FileName As String = "")
        ' 디자이너에서 이 호출이 필요합니다.
        Call InitializeComponent()
        intMemberKey = MemberKey
        strMemberName = MemberName
        ' Dashes are stripped, so "02-123-4567" becomes "021234567". The digits-only form is
        ' passed to the procedure; the formatted form is only for display.
        strFaxNumber = SeedMobile.Replace("-", "")
        strFaxTitle = FaxTitle
        strFileName = FileName
    End Sub

    Private Sub frmFaxSend_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        txtReceive.Text = strMemberName & " (" & fnFormatPhoneNumber(strFaxNumber) & ")"

        ' The reserve date defaults to tomorrow and the time to the current clock. Both pickers
        ' feed the reserve time only when the reserve box is checked.
        dtpReserveDate.Value = Now.AddDays(1)
        dtpReserveTime.Value = Now
        txtFaxTitle.Text = strFaxTitle

        If strFileName.Length > 0 Then
            ' A file passed in by the caller is previewed through fnResizeImage with 350 as its
            ' size argument.
            picMmsImage.Image = fnResizeImage(strFileName, 350)
        End If

        ' In test mode the recharge button is turned off, so that path cannot be entered.
        If VARS_LOGIN_TEST_MODE_TF Then
            btnSmsRecharge.Enabled = False
        End If

        sbInitSmsStatus()

        FORM_LOAD_COMPLETE_TF = True

    End Sub

    ''' <summary>
    ''' The send gates are checked in order: a registered sender number first, then identity
    ''' verification. Attaching and sending are enabled only when both pass. The balance is
    ''' refreshed on every call, including reruns after the recharge and settings dialogs.
    ''' </summary>
    Private Sub sbInitSmsStatus()

        cboSender.Items.Clear()
        FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "")

        If cboSender.Items.Count = 0 Then
            txtErrorMsg.Text = "등록된 발신번호가 없습니다. 발신번호를 먼저 등록하여 주세요. 아래 [발신번호 등록] 버튼을 클릭하면 등록할 수 있습니다."
            txtErrorMsg.Visible = True
            btnAttachImage.Enabled = False
            btnOk.Enabled = False
        Else
            If VARS_LOGIN_NAME_AUTH_TF = False Then
                txtErrorMsg.Text = "개정 정보 통신망법에 따라서 메시지를 보내기 위해서는 반드시 본인 확인을 거쳐야 합니다. 아래 [본인 인증] 버튼을 클릭하면 인증이 가능합니다."
                txtErrorMsg.Visible = True
                btnAttachImage.Enabled = False
                btnOk.Enabled = False
            Else
                txtErrorMsg.Text = ""
                txtErrorMsg.Visible = False
                btnAttachImage.Enabled = True
                btnOk.Enabled = True
            End If
        End If

        ' The balance is shown with thousand separators and a won suffix.
        txtRemidInfo.Text = fnFormatComma(fnGetSmsMoney().ToString) & "원"

    End Sub

	Private Sub btnSmsRecharge_Click(sender As Object, e As EventArgs) Handles btnSmsRecharge.Click

        Try

            ' Status is re-read after recharging so the balance and button states reflect the new
            ' state.
            Call sbSmsPayReq(0, "")

            Call sbInitSmsStatus()

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

    End Sub

	Private Sub btnNameAuth_Click(sender As Object, e As EventArgs) Handles btnNameAuth.Click

        Try

            ' After this dialog closes, status is re-read, so a verification completed there
            ' enables sending at once.
            Dim frmConfigMyPage As New frmConfigMyPage("C")
            frmConfigMyPage.ShowDialog()

            Call sbInitSmsStatus()

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

    End Sub

	Private Sub btnSenderList_Click(sender As Object, e As EventArgs) Handles btnSenderList.Click

        Try

            ' As with identity verification, a sender number registered here fills the combo on
            ' the status refresh that follows.
            Dim frmConfigMyPage As New frmConfigMyPage("D")
            frmConfigMyPage.ShowDialog()

            Call sbInitSmsStatus()

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnAttachImage_Click(sender As Object, e As EventArgs) Handles btnAttachImage.Click

        Try

            If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim imageStream As System.IO.Stream = OpenFileDialog1.OpenFile()

                ' If the file is not a readable image, FromStream throws before strFileName
                ' changes. The error is reported and the previous attachment is kept.
                picMmsImage.Image = Image.FromStream(imageStream)
                imageStream.Close()
                ' Only the path is kept; the upload reads the file again from disk.
                strFileName = OpenFileDialog1.FileName

            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Controls are disabled before checking. On False the caller re-enables them. On True they
    ''' stay disabled until the Finally in sbSendSms.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If strFileName.Length = 0 Then
            Call ShowMsg("팩스로 전송할 첨부 파일을 등록하여 주세요.", MsgBoxStyle.Exclamation)
            btnAttachImage.Focus()
            Return False
        ElseIf txtFaxTitle.Text.Length = 0 Then
            ShowMsg("팩스 제목을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtFaxTitle.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Call sbSendSms()

    End Sub

    ''' <summary>
    ''' Sends in three steps: validate, check the reserve time, then obtain a fax index. A positive
    ''' index hands off to the upload; otherwise nothing further happens and no message is shown.
    ''' </summary>
    Private Sub sbSendSms()

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim dtReserve As DateTime = Now
            ' The date comes from the date picker, the hour and minute from the time picker, and
            ' seconds are zeroed. For example, a date on the 2nd with a time of 14:37:52 gives the
            ' 2nd at 14:37:00.
            dtReserve = New DateTime(dtpReserveDate.Value.Year, dtpReserveDate.Value.Month, dtpReserveDate.Value.Day, dtpReserveTime.Value.Hour, dtpReserveTime.Value.Minute, 0)

            If chkReserveTF.Checked Then
                ' Exit Sub here still runs the outer Finally, which restores the panel, buttons
                ' and cursor.
                If dtReserve < Now() Then
                    ShowMsg("팩스 전송 예약은 과거 일시를 지정할 수 없습니다.", MsgBoxStyle.Exclamation)
                    dtpReserveDate.Focus()
                    Exit Sub
                End If
            Else
                dtReserve = Now()
            End If

			Try

                Me.Cursor = Cursors.WaitCursor

                ' The procedure records the member and returns the new fax index. Both @CompanyKey
                ' and @UserIdx take the login user key.
                Dim intNewIdx As Integer = fnGetExecProcScalar(2, "CO_SMS_FAX..USP_Fax_Send_FOR_FileName",
                                                              New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                                              New SqlClient.SqlParameter("@CompanyKey", VARS_LOGIN_USER_KEY),
                                                              New SqlClient.SqlParameter("@UserIdx", VARS_LOGIN_USER_KEY),
                                                              New SqlClient.SqlParameter("@MemberIdx", intMemberKey),
                                                              New SqlClient.SqlParameter("@MemberName", strMemberName))

                If intNewIdx > 0 Then
                    intFaxIdx = intNewIdx
                    Call sbDocUpdate()
                End If

            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub sbDocUpdate()

        Try

            Me.Cursor = Cursors.WaitCursor

            ProgressBar.Visible = True
            ProgressBar.Invalidate()

            Using client = New FluentFTP.FtpClient(VARS_FTP.FtpHostnameFax, VARS_FTP.FtpPortFax, VARS_FTP.FtpUsernameFax, VARS_FTP.FtpPasswordFax)

                ' The value is clamped to 0–100 because assigning outside the bar's range throws.
                ' The Double progress is rounded by CInt.
                Dim uploadProgress = Sub(progress As FtpProgress)
                                         If progress.Progress = 100 Then
                                             ProgressBar.Value = 100
                                             ProgressBar.Invalidate()
                                         Else
                                             ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(progress.Progress)))
                                             ProgressBar.Invalidate()
                                         End If
                                     End Sub


                client.Connect()

                ' The extension is kept so the remote copy has the same file type as the local
                ' one.
                Dim strExt As String = System.IO.Path.GetExtension(strFileName)
                ' The fax index goes into the remote name, so each queued fax keeps its own file in
                ' the folder for the current yyyyMM.
                Dim actStatus = client.UploadFile(strFileName, $"{VARS_FTP.FtpWorkDirFax}/{Now.ToString("yyyyMM")}/efit_{VARS_LOGIN_USER_KEY}_{intFaxIdx}{strExt}", FtpRemoteExists.Overwrite, True, FtpVerify.None, uploadProgress)

                ' Only Success goes on to register the fax. Failed shows a retry message. Any
                ' other status does neither.
                If actStatus = FtpStatus.Success Then

                    Call sbUpdateFax()

                ElseIf actStatus = FtpStatus.Failed Then

                    Call ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)

                End If
            End Using

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The reserve time is rebuilt and checked again because the upload may have taken long enough
    ''' for it to pass. If it has, the method exits after the file is uploaded but before the fax is
    ''' registered.
    ''' </summary>
    Private Sub sbUpdateFax()

        Dim dtReserve As DateTime = Now
        Dim strExt As String = System.IO.Path.GetExtension(strFileName)
        Dim intSuccess As Integer = 0
        Dim successTF As Boolean = False

        dtReserve = New DateTime(dtpReserveDate.Value.Year, dtpReserveDate.Value.Month, dtpReserveDate.Value.Day, dtpReserveTime.Value.Hour, dtpReserveTime.Value.Minute, 0)

        If chkReserveTF.Checked Then
            If dtReserve < Now() Then
                ShowMsg("팩스 전송 예약은 과거 일시를 지정할 수 없습니다.", MsgBoxStyle.Exclamation)
                dtpReserveDate.Focus()
                Exit Sub
            End If
        Else
            dtReserve = Now()
        End If
        Try

            Me.Cursor = Cursors.WaitCursor

            ' @FileName is the path relative to FtpWorkDirFax, matching the upload name.
            ' @FileNameReal is the local path. @Sender is the SenderNumber code of the selected
            ' combo item.
            Dim intRet As Integer = fnGetExecProcScalar(-1, "CS_SMS_FAX_SEND",
                                                               New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                               New SqlClient.SqlParameter("@FaxIdx", intFaxIdx),
                                                               New SqlClient.SqlParameter("@FileName", $"{Now.ToString("yyyyMM")}/efit_{VARS_LOGIN_USER_KEY}_{intFaxIdx}{strExt}"),
                                                               New SqlClient.SqlParameter("@FileNameReal", strFileName),
                                                               New SqlClient.SqlParameter("@FaxNumber", strFaxNumber),
                                                               New SqlClient.SqlParameter("@Sender", fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString),
                                                               New SqlClient.SqlParameter("@FaxTitle", txtFaxTitle.Text),
                                                               New SqlClient.SqlParameter("@SendDate", dtReserve))

            ' A positive return counts as sent and logs a work entry. A return of -1 means
            ' insufficient balance. Any other value counts as neither, which leads to the "no fax
            ' sent" message.
            If intRet > 0 Then

                intSuccess += 1
                Call fnAddWorking(WORK_RUN, "팩스 전송", intMemberKey)

            ElseIf intRet = -1 Then

                successTF = True

            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        If intSuccess > 0 Then
            If successTF Then
                Call ShowMsg("팩스 전송이 완료되었습니다. 일부 팩스는 잔액 부족으로 전송이 되지않았습니다. 전송 목록을 확인하여 주세요.", MsgBoxStyle.Information)
            Else
                Call ShowMsg("팩스 전송이 완료되었습니다.", MsgBoxStyle.Information)
            End If
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            If successTF Then
                Call ShowMsg("잔액 부족으로 팩스를 전송할 수 없습니다. 충전 후 이용하여 주세요.", MsgBoxStyle.Exclamation)
            Else
                Call ShowMsg("전송된 팩스가 없습니다." & vbCrLf &
                             "전송 대상을 다시 한번 확인하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The pickers are editable only while reserving. When unchecked, both send paths use the
    ''' current time instead.
    ''' </summary>
    Private Sub chkReserveTF_CheckedChanged() Handles chkReserveTF.CheckedChanged

        dtpReserveDate.Enabled = chkReserveTF.Checked
        dtpReserveTime.Enabled = chkReserveTF.Checked

    End Sub
End Class
