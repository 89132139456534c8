' Adds or edits one catalog-app background: a title, an image file name and a use flag. A positive
' key passed to the constructor loads the existing row on Load. Saving sends all fields to one
' stored procedure whose scalar result is either the saved row's key or a negative error code. If
' the user picked or cleared an image, that key names the remote file, which is then uploaded or
' deleted over FTP, and that step decides whether the dialog ends with OK. blnNewAttachTF links
' the file button to this save path.
Imports FluentFTP
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmConfigCatalogAppBackImgAdd
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Zero means a new background; a positive value is the row being edited. It is passed
    ''' unchanged to the insert procedure, and it chooses between the "registered" and "changed" log
    ''' entries and messages.
    ''' </summary>
    Dim intBackImgKey As Integer = 0

    ''' <summary>
    ''' Set by the file button whenever an image is picked or cleared. Only then does fnSave go
    ''' through sbDocUpdate; otherwise it saves only the database row.
    ''' </summary>
    Dim blnNewAttachTF As Boolean = False

    Dim strOldFileExt As String = ""
    Dim intDocFileSize As Integer = 0

    Public Sub New(Optional ByVal MenuKey As Integer = 0)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intBackImgKey = MenuKey
    End Sub

    Private Sub frmConfigCatalogAppBackImgAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        If intBackImgKey > 0 Then
            ' Runs only in edit mode. A new background starts with empty fields.
            update_info()
        End If
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0,
                                           "CS_APP_CATALOG_BACKIMG_SELECT",
                                           New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                           New SqlClient.SqlParameter("@BackImgKey", intBackImgKey))

            If dt.Rows.Count > 0 Then
                ' Each returned row overwrites the same controls, so if several rows come back,
                ' the last one's values remain. Tag is not filled here, so it holds a local path
                ' only after the user picks a new file.
                For Each ROW As DataRow In dt.Rows
                    txtBackImgName.Text = ROW("BackImgName").ToString
                    txtBackImgFileName.SetMoneyValue = ROW("BackImgFileName").ToString

                    chkUseTF.Checked = ROW("UseTF")
                Next
            End If
        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ' 양식 데이터 확인
    Private Function fnFormValidCheck() As Boolean
        ' The panel and buttons are disabled before the checks and stay disabled on a False
        ' return. fnSave re-enables them on that path, and its Finally re-enables them after a
        ' save attempt.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' The title is checked first, and only the first missing field is reported and focused.
        If txtBackImgName.Text.Length = 0 Then
            ShowMsg("배경 제목을 입력하여 주세요.", vbExclamation)
            txtBackImgName.Focus()
            Return False
        ElseIf txtBackImgFileName.Text.Length = 0 Then
            ShowMsg("배경 이미지를 등록하여 주세요.", vbExclamation)
            txtBackImgFileName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnSave() Then
            DialogResult = Windows.Forms.DialogResult.OK
            ' A modal dialog closes when DialogResult is set, so Close is called only when the
            ' form is shown modeless.
            If Modal = False Then Me.Close()
        End If
    End Sub

    Private Function fnSave() As Boolean
        Dim intRowAffected As Integer = 0

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Return False
        Else
            Try
                Me.Cursor = Cursors.WaitCursor

                ' The scalar result is read as a code. A positive value is the saved row's key,
                ' which sbDocUpdate uses in the remote file name. -1 means the title already
                ' exists, and -2 means the 20-background limit is reached. Any other value falls
                ' to the generic error message.
                intRowAffected = DBCONN.fnGetExecProcScalar(0,
                                                           "CS_APP_CATALOG_BACKIMG_INSERT",
                                                           New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                           New SqlClient.SqlParameter("@BackImgKey", intBackImgKey),
                                                           New SqlClient.SqlParameter("@BackImgName", txtBackImgName.Text),
                                                           New SqlClient.SqlParameter("@BackImgFileName", txtBackImgFileName.Text),
                                                           New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked))

                If intRowAffected > 0 Then
                    ' When a file was picked or cleared, the upload step writes the log, shows the
                    ' message and closes the form. The save succeeds only if that step set the
                    ' dialog result to OK.
                    If blnNewAttachTF Then
                        sbDocUpdate(intRowAffected)
                        Return DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        If intBackImgKey = 0 Then
                            fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 카다로그앱 배경 등록(" + txtBackImgName.Text + ")", 0)
                            ShowMsg("새 배경이 등록되었습니다.", vbInformation)
                        Else
                            fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 카다로그앱 배경 수정(" + txtBackImgName.Text + ")", 0)
                            ShowMsg("배경 이미지가 변경되었습니다.", vbInformation)
                        End If

                        Return True
                    End If
                ElseIf intRowAffected = -1 Then
                    ShowMsg("이미 등록된 배경 제목입니다.", vbExclamation)
                    ' The duplicate title is cleared so the user must enter a different one before
                    ' retrying.
                    txtBackImgName.Text = ""
                    txtBackImgName.Focus()
                    Return False
                ElseIf intRowAffected = -2 Then
                    ShowMsg("배경은 최대 20개까지 등록할 수 있습니다.", vbExclamation)
                    Return False
                Else
                    ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", vbExclamation)
                    Return False
                End If
            Catch ex As System.Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
                Return False
            Finally
                ' These controls are restored on every outcome, including after sbDocUpdate has
                ' already closed the form.
                pnlMain.Enabled = True
                btnOk.Enabled = True
                btnCancel.Enabled = True
                Me.Cursor = Cursors.Default
            End Try
        End If

        Return True
    End Function

    ' File Att.
    Private Sub sbDocUpdate(ByVal intFileKey As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor

            ProgressBar.Visible = True

            ' The bar is repainted explicitly, because the upload runs synchronously on the UI
            ' thread and the form gets no chance to repaint during it.
            ProgressBar.Invalidate()

            Using objFTP As FtpClient = New FtpClient(FtpHostname, FtpPort, FtpUsername, FtpPassword)
                ' The progress value is clamped to 0–100 so that ProgressBar.Value never goes out
                ' of range.
                Dim FtpProgress As Action(Of FtpProgress) = Sub(progress)
                                                                If progress.Progress = 100 Then
                                                                    ProgressBar.Value = 100

                                                                    ProgressBar.Invalidate()
                                                                Else
                                                                    ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(progress.Progress)))

                                                                    ProgressBar.Invalidate()
                                                                End If
                                                            End Sub

                objFTP.Connect()

                ' A non-empty file name means a newly picked file, whose full local path is in
                ' Tag. An empty one means the user cleared the image.
                If txtBackImgFileName.Text.Length > 0 Then
                    ' Mod binds tighter than &, so the folder is the user key's last digit. For
                    ' example, user 1234 and row key 56 give appback/4/1234/catalog_56.jpg. The
                    ' name always ends in .jpg, whatever the picked file's extension. An existing
                    ' file is overwritten, and the True argument asks FluentFTP to create missing
                    ' remote folders.
                    Dim Status As FtpStatus = objFTP.UploadFile(txtBackImgFileName.Tag, FtpWorkDir & "appback/" & VARS_LOGIN_USER_KEY Mod 10 & "/" & VARS_LOGIN_USER_KEY & "/catalog_" & intFileKey & ".jpg", FtpRemoteExists.Overwrite, True, FtpVerify.None, FtpProgress)

                    If Status = FtpStatus.Success Then
                        If intBackImgKey = 0 Then
                            fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 카다로그앱 배경 등록(" + txtBackImgName.Text + ")", 0)
                            ShowMsg("새 배경이 등록되었습니다.", vbInformation)
                        Else
                            fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 카다로그앱 배경 수정(" + txtBackImgName.Text + ")", 0)
                            ShowMsg("배경 이미지가 변경되었습니다.", vbInformation)
                        End If

                        DialogResult = Windows.Forms.DialogResult.OK
                        If Modal = False Then Me.Close()
                    ElseIf Status = FtpStatus.Failed Then
                        ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", vbExclamation)
                        Return
                    Else
                        Return
                    End If
                Else
                    ' Any error while deleting is swallowed, for example when no remote image
                    ' exists yet. Clearing the image therefore still ends with OK.
                    Try
                        objFTP.DeleteFile(FtpWorkDir & "appback/" & VARS_LOGIN_USER_KEY Mod 10 & "/" & VARS_LOGIN_USER_KEY & "/catalog_" & intFileKey & ".jpg")
                    Catch ex As Exception
                    End Try

                    DialogResult = Windows.Forms.DialogResult.OK
                    If Modal = False Then Me.Close()
                End If
            End Using
        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnBankImgFileName_Click(sender As Object, e As EventArgs) Handles btnBankImgFileName.Click
        Try
            ' The button toggles on whether a file name is shown: with none, it opens the picker;
            ' with one, it removes the attachment.
            If txtBackImgFileName.Text.Length = 0 Then
                If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim objFileInfo As IO.FileInfo

                    objFileInfo = New IO.FileInfo(OpenFileDialog1.FileName)

                    ' The limit is 2 × 1024 × 1024 = 2,097,152 bytes. A larger file is rejected
                    ' before the flag or the text box changes.
                    If objFileInfo.Length > 1024 * 1024 * 2 Then
                        ShowMsg("첨부파일은 최대 2MB까지 등록할 수 있습니다.", vbExclamation)
                        Return
                    End If

                    blnNewAttachTF = True

                    ' The text box shows only the file name. Tag keeps the full path that
                    ' sbDocUpdate uploads.
                    txtBackImgFileName.Text = OpenFileDialog1.SafeFileName
                    txtBackImgFileName.Tag = OpenFileDialog1.FileName

                    btnBankImgFileName.Text = "첨부삭제"
                End If
            Else
                ' Clearing also sets the flag, so the next save runs sbDocUpdate's delete branch
                ' for this row's remote image.
                blnNewAttachTF = True

                txtBackImgFileName.Text = ""
                txtBackImgFileName.Tag = ""

                btnBankImgFileName.Text = "불러오기"
            End If
        Catch ex As System.Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
