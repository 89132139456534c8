' Lets the user write a new customer board post or edit an existing one, optionally with one
' attached file. When an article key is passed in, the form loads the saved post first, and saving
' calls the same stored procedure either way. A positive key from that call leads either straight
' to closing or, if the attachment was changed, to `sbDocUpdate`. `sbDocUpdate` uploads the new
' file over FTP or deletes the old one, then closes. The fields `blnNewAttachTF`, `strOldFileExt`
' and `intDocFileSize` carry the attachment state between loading, file picking and upload.
Imports System.Data.SqlClient
Imports System.IO
Imports FluentFTP

Public Class frmCustomerBoardAdd

    ''' <summary>
    ''' A zero `intBoardArticleKey` means a new post; any positive value means the form is editing
    ''' that article, and the later steps branch on it.
    ''' </summary>
    Private intBoardDivKey As Integer = 0, intBoardArticleKey As Integer = 0
    ''' <summary>
    ''' `blnNewAttachTF` turns True on any attach or remove click and is never reset, so it decides
    ''' whether saving goes through FTP. `strOldFileExt` keeps the loaded file's extension so the
    ''' old remote file can be found for deletion.
    ''' </summary>
    Private blnNewAttachTF As Boolean = False, strOldFileExt As String = ""
    ''' <summary>
    ''' Byte size sent with the article. It comes from the database in edit mode, is set when a file
    ''' is picked, and is set to 0 when the attachment is removed.
    ''' </summary>
    Private intDocFileSize As Integer = 0

    ''' <summary>
    ''' Pass only `BoardDivKey` to write a new post in that board. Also pass an `ArticleKey` greater
    ''' than 0 to open that post for editing.
    ''' </summary>
    Public Sub New(BoardDivKey As Integer, Optional BoardArticleKey As Integer = 0)
        InitializeComponent()
        Me.intBoardDivKey = BoardDivKey
        Me.intBoardArticleKey = BoardArticleKey
    End Sub

    Private Sub frmCustomerBoardAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FUNC_COMBO.fnSetAutoComboCustomerBoardCategory(cboBoardCategory, "게시판 선택")
        ' Preselects the board given to the constructor. In edit mode `update_info` overwrites
        ' this with the article's stored board.
        cboBoardCategory.fnSetKey("") = CStr(intBoardDivKey)

        txtUserNickName.Text = VARS.VARS_LOGIN_USER_NAME
        txtUserMobile.Text = VARS.VARS_LOGIN_USER_MOBILE

        ' Loading happens after the login name and mobile are filled, so in edit mode the stored
        ' nickname replaces the login name.
        If intBoardArticleKey > 0 Then
            update_info()
        End If

    End Sub

    ''' <summary>
    ''' Fills the controls from the saved article. Errors are reported and leave the controls as
    ''' they were.
    ''' </summary>
    Private Sub update_info()

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim paramInfo(0) As SqlParameter
            paramInfo(0) = New SqlParameter("@ArticleKey", intBoardArticleKey)

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_ARTICLE_SELECT_MODIFY", paramInfo)

            If dt.Rows.Count > 0 Then

                ' If the procedure returns several rows, each one overwrites the controls, so the
                ' last row wins.
                For Each row As DataRow In dt.Rows

                    cboBoardCategory.fnSetKey("") = CStr(row("BoardDivKey"))
                    txtBoardTitle.Text = row("ArticleTitle").ToString
                    txtUserNickName.Text = row("UserNickName").ToString
                    ' The checkbox holds the opposite of `LockTF`. For example, a stored `LockTF`
                    ' of True leaves it unchecked, and `btnOk_Click` turns that back into True.
                    chkLockTF.Checked = CBool(row("LockTF")) = False
                    txtBoardContents.Text = row("ArticleContents").ToString
                    txtBoardImageFile.Text = row("DocFileName").ToString
                    intDocFileSize = CInt(row("DocFileSize"))
                    ' For a stored name like `a.pdf` this keeps `.pdf`. An empty name gives an
                    ' empty extension.
                    strOldFileExt = Path.GetExtension(row("DocFileName").ToString)

                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing that control. The controls are
    ''' disabled at the start and not re-enabled here. `btnOk_Click` restores them on failure and in
    ''' its `Finally` on success.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If cboBoardCategory.fnGetSelectedKey = 0 Then

            FUNC_MSGBOX.ShowMsg("게시판을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            cboBoardCategory.Focus()
            Return False

        ElseIf txtBoardTitle.Text.Length = 0 Then

            FUNC_MSGBOX.ShowMsg("제목을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtBoardTitle.Focus()
            Return False

        ElseIf txtUserNickName.Text.Length < 2 Then

            FUNC_MSGBOX.ShowMsg("작성자를 2자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserNickName.Focus()
            Return False

        Else

            ' Every user except key 1 must avoid a fixed list of reserved words in the nickname.
            ' The check is a substring test on the upper-cased name, so a word anywhere inside the
            ' name is rejected.
            If VARS.VARS_LOGIN_USER_KEY <> 1 Then
                Dim strChk As String = ""

                strChk = txtUserNickName.Text.ToUpper
                If InStr(strChk, "BELTARIX") > 0 Or
                        InStr(strChk, "ZALSANIX") > 0 Or
                        InStr(strChk, "ZENSATEC") > 0 Or
                        InStr(strChk, "공지") > 0 Or
                        InStr(strChk, "공지사항") > 0 Or
                        InStr(strChk, "NOTICE") > 0 Or
                        InStr(strChk, "관리자") > 0 Or
                        InStr(strChk, "ADMIN") > 0 Then
                    FUNC_MSGBOX.ShowMsg("사용할 수 없는 작성자명입니다. 다른 작성자명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
                    txtUserNickName.Focus()
                    Return False
                End If
            End If

            ' The body must be at least 20 characters. A body of exactly 20 passes.
            If txtBoardContents.Text.Length < 20 Then
                FUNC_MSGBOX.ShowMsg("내용을 20자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
                txtBoardContents.Focus()
                Return False
            End If
        End If

        Return True

    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim intArticleKey As Integer = 0

            ' The same twelve parameters serve both insert and edit. `@ArticleKey` is 0 for a new
            ' post.
            Dim paramInfo(11) As SqlParameter
            paramInfo(0) = New SqlParameter("@ArticleKey", intBoardArticleKey)
            paramInfo(1) = New SqlParameter("@ProjectKey", 31)
            paramInfo(2) = New SqlParameter("@BoardDivKey", cboBoardCategory.fnGetSelectedKey())
            paramInfo(3) = New SqlParameter("@ArticleTitle", txtBoardTitle.Text)
            paramInfo(4) = New SqlParameter("@ArticleContents", txtBoardContents.Text)
            paramInfo(5) = New SqlParameter("@DocFileName", txtBoardImageFile.Text)
            paramInfo(6) = New SqlParameter("@DocFileSize", intDocFileSize)
            paramInfo(7) = New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
            paramInfo(8) = New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY)
            paramInfo(9) = New SqlParameter("@UserNickName", txtUserNickName.Text)
            paramInfo(10) = New SqlParameter("@UserMobile", txtUserMobile.Text)
            paramInfo(11) = New SqlParameter("@LockTF", chkLockTF.Checked = False)

            ' The scalar result is the article key when it is positive. The values -2, -3 and -99
            ' each show their own message. Any other non-positive value shows nothing and leaves
            ' the form open.
            intArticleKey = CInt(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_INSERT", paramInfo))

            If intArticleKey > 0 Then
                ' When the attachment changed, `sbDocUpdate` handles the work log, the message and
                ' closing, and it gets the key returned for this article.
                If blnNewAttachTF Then
                    sbDocUpdate(intArticleKey)
                Else
                    If intBoardArticleKey = 0 Then
                        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "글 작성", 0)
                        FUNC_MSGBOX.ShowMsg("게시물 작성이 완료되었습니다.", MsgBoxStyle.Information)
                    Else
                        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "글 수정", 0)
                        FUNC_MSGBOX.ShowMsg("게시물 수정이 완료되었습니다.", MsgBoxStyle.Information)
                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    If Me.Modal = False Then Me.Close()
                End If
            ElseIf intArticleKey = -2 Then
                FUNC_MSGBOX.ShowMsg("반복해서 같은 게시물을 작성할 수 없습니다.", MsgBoxStyle.Exclamation)
            ElseIf intArticleKey = -3 Then
                FUNC_MSGBOX.ShowMsg("상담요청은 동시에 3건까지만 가능합니다. 답변이 완료된 후 문의하여 주세요.", MsgBoxStyle.Exclamation)
            ElseIf intArticleKey = -99 Then
                FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One button does two jobs. If there is no attachment name, it picks a file. Otherwise it
    ''' clears the attachment, and its caption switches to match.
    ''' </summary>
    Private Sub btnFileOpen_Click(sender As Object, e As EventArgs) Handles btnFileOpen.Click
        Dim fInfo As FileInfo

        Try
            If txtBoardImageFile.Text.Length = 0 Then
                If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                    fInfo = New FileInfo(OpenFileDialog1.FileName)

                    ' The limit is 2 × 1024 × 1024 = 2,097,152 bytes. A file of exactly that size
                    ' is accepted.
                    If fInfo.Length > 2 * 1024 * 1024 Then
                        Call FUNC_MSGBOX.ShowMsg("첨부 문서는 최대 2MB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    blnNewAttachTF = True
                    txtBoardImageFile.Text = OpenFileDialog1.SafeFileName
                    ' `Text` shows only the file name, while `Tag` keeps the full local path that
                    ' the upload reads.
                    txtBoardImageFile.Tag = OpenFileDialog1.FileName
                    intDocFileSize = CInt(fInfo.Length)
                    btnFileOpen.Text = "첨부삭제"
                End If
            Else

                ' Removal also counts as an attachment change, so saving will take the delete
                ' branch in `sbDocUpdate`.
                blnNewAttachTF = True
                txtBoardImageFile.Text = ""
                txtBoardImageFile.Tag = ""
                intDocFileSize = 0
                btnFileOpen.Text = "사진선택"
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after the article was saved with a positive key. If a file name is present, that
    ''' file is uploaded. If the name is empty, the remote file built from the old extension is
    ''' deleted. Success or deletion sets `DialogResult` OK and closes the form.
    ''' </summary>
    Private Sub sbDocUpdate(intFileKey As Integer)
        Dim rst As FtpStatus, iProcess As Action(Of FtpProgress)

        Try
            Me.Cursor = Cursors.WaitCursor

            pgbUpload.Visible = True
            pgbUpload.Invalidate()

            Using ftp = New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)
                ' The progress callback clamps the reported percentage into the range 0 to 100
                ' before setting the bar.
                iProcess = Sub(p As FtpProgress)
                               If p.Progress = 100 Then
                                   pgbUpload.Value = 100
                                   pgbUpload.Invalidate()
                               Else
                                   pgbUpload.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                   pgbUpload.Invalidate()
                               End If
                           End Sub

                ftp.Connect()

                Dim strFileExt As String = Path.GetExtension(txtBoardImageFile.Tag.ToString)

                If txtBoardImageFile.Text.Length > 0 Then

                    ' The remote name is built from the current year, the article key and the
                    ' local extension. For example, key 57 with `.png` becomes `c_57.png.crm` in
                    ' that year's folder. An existing remote file is overwritten.
                    rst = ftp.UploadFile(CStr(txtBoardImageFile.Tag), "/Service/Customer/" & Now.Year & "/c_" & intFileKey & strFileExt & ".crm", FtpRemoteExists.Overwrite, True, FtpVerify.None, iProcess)

                    If rst = FtpStatus.Success Then
                        If intBoardArticleKey = 0 Then
                            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "글 작성", 0)
                            FUNC_MSGBOX.ShowMsg("게시물 작성이 완료되었습니다.", MsgBoxStyle.Information)
                        Else
                            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "글 수정", 0)
                            FUNC_MSGBOX.ShowMsg("게시물 수정이 완료되었습니다.", MsgBoxStyle.Information)
                        End If
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        If Me.Modal = False Then Me.Close()
                    ElseIf rst = FtpStatus.Failed Then
                        FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If

                Else

                    ' Any error from the delete is ignored, so removing an attachment always ends
                    ' with the form returning OK. No work log or message is written on this path.
                    Try
                        ftp.DeleteFile("/Service/Customer/" & Now.Year & "/c_" & intFileKey & strOldFileExt & ".crm")
                    Catch ex As Exception

                    End Try
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    If Me.Modal = False Then Me.Close()

                End If
            End Using

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pgbUpload.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs only for a real board (key greater than 0). If the board has notice text, the main
    ''' panel is locked and the notice is shown until `btnBoardNotify` is clicked.
    ''' </summary>
    Private Sub cboBoardCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBoardCategory.SelectedIndexChanged
        If cboBoardCategory.fnGetSelectedKey > 0 Then
            lblBoardCategory.Visible = False
            If cboBoardCategory.fnGetSelectedRcCode.fnCode("BoardNotify").ToString.Length > 0 Then
                txtBoardNotify.Text = CStr(cboBoardCategory.fnGetSelectedRcCode.fnCode("BoardNotify"))

                pnlMain.Enabled = False

                pnlBoardNotify.Visible = True
                btnBoardNotify.Focus()
            Else
                txtBoardContents.Focus()
            End If

            ' Vote boards and boards without `StatusTF` force the box checked and disabled, which
            ' saves `LockTF` as False. Only `StatusTF` boards let the user choose.
            If CBool(cboBoardCategory.fnGetSelectedRcCode.fnCode("VoteTF")) Then
                chkLockTF.Checked = True
                chkLockTF.Enabled = False
            ElseIf CBool(cboBoardCategory.fnGetSelectedRcCode.fnCode("StatusTF")) Then
                chkLockTF.Enabled = True
            Else
                chkLockTF.Checked = True
                chkLockTF.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the notice and gives input back to the main panel, with focus on the body.
    ''' </summary>
    Private Sub btnBoardNotify_Click(sender As Object, e As EventArgs) Handles btnBoardNotify.Click
        pnlBoardNotify.Visible = False
        pnlMain.Enabled = True
        txtBoardContents.Focus()
    End Sub
End Class
