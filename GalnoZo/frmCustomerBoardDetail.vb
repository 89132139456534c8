' Shows one customer board article in a dialog and lets the signed-in user act on it: download its
' attachment over FTP, add or delete comments, vote, and mark the consultation complete. The
' article key comes from the constructor. update_info reads the article and its comments through
' stored procedures, then shows, hides, enables or disables panels and buttons from the article's
' flags and status. Each write handler calls a stored procedure that returns a scalar: a positive
' value means success and refreshes the dialog through update_info (or closes it on completion),
' -1 shows a generic error message, and any other value does nothing. Exceptions are caught per
' handler and passed to fnErrorReport.
Imports FluentFTP
Imports RiverControl
Imports RiverControl.RcUserLib
Imports System.Data.SqlClient

Public Class frmCustomerBoardDetail
    Inherits GalnoZo.frm00ShowDialog

    Dim intBoardDivKey As Integer = 0
    ''' <summary>
    ''' Key of the displayed article, sent to every stored procedure call and built into the FTP
    ''' path; it stays 0 when the constructor's optional argument is omitted.
    ''' </summary>
    Dim intBoardArticleKey As Integer = 0
    ''' <summary>
    ''' Attachment name and size as read by the last update_info; an empty name hides the attachment
    ''' link and makes the download method stop with a message.
    ''' </summary>
    Private strDocFileName As String = ""
    Private intDocFileSize As String = ""
    ''' <summary>
    ''' Point size for the article text and the admin reply, starting at 11; the enlarge and shrink
    ''' handlers keep it between 7 and 19.
    ''' </summary>
    Private intFontSize As Integer = 11
    ''' <summary>
    ''' Destination picked in the save dialog, reset at the start of each download so a cancelled
    ''' dialog leaves it empty.
    ''' </summary>
    Private strLocalFileName As String = ""

    ''' <summary>
    ''' Only stores the keys; nothing is loaded until the Load event runs update_info.
    ''' </summary>
    Sub New(ByVal BoardDivKey As Integer, Optional ByVal BoardArticleKey As Integer = 0)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 뒤 초기화 코드를 추가하십시오.
        intBoardDivKey = BoardDivKey
        intBoardArticleKey = BoardArticleKey
    End Sub

    Private Sub frmCustomerBoardDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lvComment.GridLines = False
        lvComment.HideSelection = True

        ' Prefills the comment author box with the login name so a comment can be posted without
        ' typing a nickname.
        txtCommentUserNickName.Text = VARS_LOGIN_USER_NAME

        update_info()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole view from the database: first the article row and its flags, then the
    ''' comment list. Every successful write calls it again. Controls it disables are never
    ''' re-enabled here, so those locks last for the life of the dialog.
    ''' </summary>
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_ARTICLE_SELECT_READ",
                     New SqlParameter("@ArticleKey", intBoardArticleKey),
                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                     New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY))
            ' Author keys of the article, kept so the comment loop below can mark the author's own
            ' comments; they stay 0 when no article row is returned.
            Dim B_UserKey As Integer = 0
            Dim B_LoginUserKey As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each item As DataRow In dt.Rows
                    B_UserKey = item("UserKey")
                    B_LoginUserKey = item("LoginUserKey")

                    txtArticleTitle.Text = item("ArticleTitle").ToString
                    txtUserNickName.Text = item("UserNickName").ToString
                    txtRegDate.Text = item("RegDate").ToString
                    strDocFileName = item("DocFileName").ToString
                    intDocFileSize = CInt(item("DocFileSize"))
                    If strDocFileName.Length > 0 Then
                        txtDocFileName.Visible = True
                        ' Sizes under 10 KB show in bytes, larger ones in KB: 5000 shows as 5000
                        ' bytes, while 20480 is divided by 1024 and shows as 20 KB.
                        If intDocFileSize < 1024 * 10 Then
                            txtDocFileName.Text = "     " + strDocFileName + " (" + RcUserLib.fnFormatComma(intDocFileSize) + "바이트)"
                        Else
                            txtDocFileName.Text = "     " + strDocFileName + " (" + RcUserLib.fnFormatComma(intDocFileSize / 1024) + "KB)"
                        End If
                    Else
                        txtDocFileName.Visible = False
                    End If

                    txtArticleContents.Text = item("ArticleContents").ToString
                    txtAdminReply.Text = item("AdminReplyContents").ToString
                    If item("AdminReplyContents").ToString.Length = 0 Then
                        lblAdminReply.Visible = False
                        txtAdminReply.Visible = False
                        lblAdminReplyComment.Visible = False
                    Else
                        lblAdminReply.Visible = True
                        txtAdminReply.Visible = True
                        ' The hint under the admin reply appears only when there is a reply,
                        ' comments are allowed and the status is not the completed status.
                        If CBool(item("CommentTF")) = True And item("ArticleStatus") <> "상담완료" Then
                            lblAdminReplyComment.Visible = True
                        Else
                            lblAdminReplyComment.Visible = False
                        End If
                    End If

                    If CBool(item("CommentTF")) = True Then
                        splComment.Visible = True
                        lvComment.Visible = True
                        lblCommentLine.Visible = True
                        pnlComment.Visible = True
                    Else
                        splComment.Visible = False
                        lvComment.Visible = False
                        lblCommentLine.Visible = False
                        pnlComment.Visible = False
                    End If

                    ' A completed consultation locks the comment inputs and replaces the comment
                    ' text with an explanation, so no further comments can be sent.
                    If item("ArticleStatus") = "상담완료" Then
                        txtCommentUserNickName.Enabled = False
                        txtCommentText.Text = "완료된 상담은 더이상 댓글을 작성할 수 없습니다."
                        txtCommentText.Enabled = False
                        btnCommentAdd.Enabled = False
                    End If

                    If CBool(item("VoteTF")) = True Then
                        lblVoteLine.Visible = True
                        pnlVote.Visible = True
                    Else
                        lblVoteLine.Visible = False
                        pnlVote.Visible = False
                    End If

                    If CBool(item("LikeTF")) = True Then
                        pnlLike.Visible = True
                    Else
                        pnlLike.Visible = False
                    End If

                    ' A vote already cast by this user, good or bad, disables all three vote
                    ' buttons.
                    If CBool(item("GoodTF")) = True Or CBool(item("BadTF")) = True Then
                        btnGood.Enabled = False
                        btnBad.Enabled = False
                        btnLike.Enabled = False
                    End If
                    lblGoodCount.Text = RcUserLib.fnFormatComma(CType(item("GoodCount"), String)) + "명"
                    lblBadCount.Text = RcUserLib.fnFormatComma(CType(item("BadCount"), String)) + "명"

                    ' The article's author cannot vote on their own article; both the user key and
                    ' the login user key must match.
                    If CInt(item("UserKey")) = VARS_LOGIN_USER_KEY And CInt(item("LoginUserKey")) = VARS_LOGIN_LOGINUSER_KEY Then
                        btnGood.Enabled = False
                        btnBad.Enabled = False
                        btnLike.Enabled = False
                    End If

                    ' The complete button is offered only on articles with neither voting nor
                    ' likes, and only to the author; on an already completed article it stays
                    ' visible but disabled.
                    If CBool(item("VoteTF")) = False And CBool(item("LikeTF")) = False Then
                        If CInt(item("UserKey")) = VARS_LOGIN_USER_KEY And CInt(item("LoginUserKey")) = VARS_LOGIN_LOGINUSER_KEY Then
                            btnOk.Visible = True
                            If item("ArticleStatus") = "상담완료" Then
                                btnOk.Enabled = False
                            End If
                        End If
                    End If

                Next
            End If

            ' The second query fills the comment list. BeginUpdate defers repainting until
            ' EndUpdate in Finally, which runs even if loading fails.
            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_ARTICLE_COMMENT_SELECT",
                     New SqlParameter("@ArticleKey", intBoardArticleKey))
            lvComment.BeginUpdate()
            lvComment.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each item As DataRow In dt.Rows
                    Dim lvSub As ListViewItem = lvComment.Items.Add("",
                                  0)
                    lvSub.UseItemStyleForSubItems = False
                    ' The whole row is kept on the item so the double-click delete can read
                    ' CommentKey, UserKey and LoginUserKey from it.
                    lvSub.Tag = New RcCode("", item)

                    ' Icon choice: 2 for comments with an admin key above 0, 1 for comments whose
                    ' keys match the article author's, otherwise the 0 given when the item was
                    ' added.
                    If CInt(item("AdminUserKey")) > 0 Then
                        lvSub.ImageIndex = 2
                    Else
                        If CInt(item("UserKey")) = B_UserKey And CInt(item("LoginUserKey")) = B_LoginUserKey Then
                            lvSub.ImageIndex = 1
                        End If
                    End If

                    lvSub.Text = item("UserNickName").ToString
                    lvSub.SubItems.Add(item("CommentContents").ToString)
                    lvSub.SubItems.Add(fnFormatDateTime(CDate(item("RegDate")), "MM-dd HH:mm"))
                    lvSub.EnsureVisible()
                    lvSub = Nothing
                Next
                splComment.Visible = True
                lvComment.Visible = True
                ' Height grows 45 pixels per comment up to 10 rows: 3 comments give 135, and 25
                ' comments are capped at 450.
                lvComment.Size = New Size(lvComment.Width, Math.Min(dt.Rows.Count, 10) * 45)
            Else
                splComment.Visible = False
                lvComment.Visible = False
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvComment.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub txtDocFileName_Click(sender As Object, e As EventArgs) Handles txtDocFileName.Click
        Try
            ' Passes the attachment fields set by the last update_info.
            fnCustomerBoardFileDownload(strDocFileName, intDocFileSize)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameters shadow the fields of the same names. The file is requested from the FTP
    ''' server by the article key, not by the attachment name, which only supplies the extension and
    ''' the default save name.
    ''' </summary>
    Public Sub fnCustomerBoardFileDownload(ByVal strDocFileName As String, ByVal intDocFileSize As Integer)
        If strDocFileName.Length = 0 Then
            ShowMsg("첨부 문서가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Dim strUploadFileExt As String = IO.Path.GetExtension(strDocFileName)
            ' The path uses the current year, the article key, the original extension and a fixed
            ' suffix: article 57 with report.pdf maps to /Service/Customer/<current
            ' year>/c_57.pdf.crm.
            Dim serverFilePath As String = "/Service/Customer/" + Now.Year.ToString +
                                           "/c_" + CStr(intBoardArticleKey) + strUploadFileExt + ".crm"

            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.FileName = strDocFileName
            strLocalFileName = ""
            ' Cancelling the save dialog ends the method without connecting to the server.
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                strLocalFileName = saveFileDialog.FileName

                ' The Using block disposes the client, and with it the connection, on every path
                ' out, including exceptions.
                Using FtpClient = New FtpClient(FtpHostname, FtpPort, FtpUsername, FtpPassword)
                    FtpClient.Connect()
                    ' A missing server file is reported as expired rather than as an error.
                    If FtpClient.FileExists(serverFilePath) Then
                        Dim downloadStatus As FtpStatus = FtpClient.DownloadFile(strLocalFileName, serverFilePath)
                        If downloadStatus = FtpStatus.Success Then
                            If strLocalFileName.Length > 0 Then
                                If ShowMsg("파일 다운로드가 완료되었습니다." + vbCrLf +
                                           IO.Path.GetFileName(strLocalFileName) + vbCrLf +
                                           "이 파일을 여시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
                                    ' Opens the saved file with the program the system associates
                                    ' with its type.
                                    Process.Start(strLocalFileName)
                                End If
                            Else
                                ShowMsg("파일 다운로드가 완료되었습니다.", MsgBoxStyle.Information)
                            End If
                        ElseIf downloadStatus = FtpStatus.Failed Then
                            ' Only FtpStatus.Failed gets a message; any other non-success status
                            ' ends without feedback.
                            ShowMsg("파일 다운로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        ShowMsg("유효기간이 만료되어 서버에 파일이 존재하지 않습니다.", MsgBoxStyle.Exclamation)
                    End If
                End Using
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_FILE:fnMemberFileDownload", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the article complete after a confirmation that warns no reply will follow. The stored
    ''' procedure receives the user keys along with the article key.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If ShowMsg("이 문의를 완료처리 하시겠습니까?" + vbCrLf +
                   "(아직 답변이 작성되지 않은 경우도 완료시 별도의 답변을 드리지 않습니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim intReturnValue As Integer = 0
            intReturnValue = CType(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_UPDATE_COMPLETE",
                             New SqlParameter("@ArticleKey", intBoardArticleKey),
                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                             New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY)), Integer)
            If intReturnValue > 0 Then
                fnAddWorking(FUNC_WORKLOG.WORK_RUN, "상담 완료", 0)
                ShowMsg("상담이 완료되었습니다.", MsgBoxStyle.Information)
                ' Returning OK lets the form that opened this dialog know the article changed
                ' before it closes.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            ElseIf intReturnValue = -1 Then
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The Enter key and the add button both go through the same validation and insert.
    ''' </summary>
    Private Sub txtCommentText_KeyEnter(sender As Object, e As EventArgs) Handles txtCommentText.KeyEnter
        sbCommentAdd()
    End Sub

    Private Sub btnCommentAdd_Click(sender As Object, e As EventArgs) Handles btnCommentAdd.Click
        sbCommentAdd()
    End Sub

    ''' <summary>
    ''' Checks in order: author name of at least 2 characters, non-empty text, then no reserved word
    ''' in the author name. The first failing check shows a message and focuses the offending box.
    ''' </summary>
    Private Sub sbCommentAdd()
        If txtCommentUserNickName.Text.Length < 2 Then
            ShowMsg("작성자를 2자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCommentUserNickName.Focus()
            Exit Sub
        End If
        If txtCommentText.Text.Length = 0 Then
            ShowMsg("댓글 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCommentText.Focus()
            Exit Sub
        End If

        Dim str As String = ""
        ' The name is upper-cased before the reserved-word search, so uppercase entries in the
        ' list match regardless of the case the user typed.
        str = txtCommentUserNickName.Text.ToUpper
        If InStr(str, "beltarix") > 0 Or
           InStr(str, "ZALSANIX") > 0 Or
           InStr(str, "ZENSATEC") > 0 Or
           InStr(str, "공지") > 0 Or
           InStr(str, "공지사항") > 0 Or
           InStr(str, "NOTICE") > 0 Or
           InStr(str, "관리자") > 0 Or
           InStr(str, "ADMIN") > 0 Then
            ShowMsg("사용할 수 없는 작성자명입니다. 다른 작성자명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCommentUserNickName.Focus()
            Exit Sub
        End If
        ' The comment panel is disabled while the insert runs so it cannot be submitted again.
        ' Finally re-enables it whether the call succeeds, fails or throws.
        pnlComment.Enabled = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim intReturnValue As Integer = 0
            intReturnValue = CType(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_COMMENT_INSERT",
                             New SqlParameter("@ArticleKey", intBoardArticleKey),
                             New SqlParameter("@CommentContents", txtCommentText.Text),
                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                             New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                             New SqlParameter("@UserNickName", txtCommentUserNickName.Text)), Integer)
            If intReturnValue > 0 Then
                ' The text is cleared only on success, so a failed insert keeps what the user
                ' typed.
                txtCommentText.Text = ""
                fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "댓글 작성", 0)
                ShowMsg("댓글 작성이 완료되었습니다.", MsgBoxStyle.Information)
                update_info()

            ElseIf intReturnValue = -1 Then
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            pnlComment.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected comment on double-click after a confirmation, but only if both keys
    ''' stored on the item match the current user's.
    ''' </summary>
    Private Sub lvComment_DoubleClick(sender As Object, e As EventArgs) Handles lvComment.DoubleClick
        If lvComment.SelectedItems.Count = 0 Then
            ShowMsg("삭제할 댓글을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("선택한 댓글을 삭제하시겠습니까?" + vbCrLf +
                   "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.No Then
            Exit Sub
        End If

        Try
            Dim intCommentKey As Integer = 0
            Dim intUserKey As Integer = 0
            Dim intLoginUserKey As Integer = 0
            Dim CodUserInfo As RcCode = RcCode.fnCtype(lvComment.SelectedItems(0).Tag)

            intCommentKey = CodUserInfo.fnCode("CommentKey")
            intUserKey = CodUserInfo.fnCode("UserKey")
            intLoginUserKey = CodUserInfo.fnCode("LoginUserKey")
            ' Either key differing blocks deletion. The stored procedure also receives the user's
            ' keys.
            If intUserKey <> VARS_LOGIN_USER_KEY Or intLoginUserKey <> VARS_LOGIN_LOGINUSER_KEY Then
                ShowMsg("자신이 작성한 댓글만 삭제할 수 있습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim intReturnValue As Integer = CInt(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_COMMENT_DELETE",
                    New SqlParameter("@ArticleKey", intBoardArticleKey),
                    New SqlParameter("@CommentKey", intCommentKey),
                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY)))
            If intReturnValue > 0 Then
                fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "댓글 삭제", 0)
                ShowMsg("댓글이 삭제되었습니다.", MsgBoxStyle.Information)
                update_info()
            ElseIf intReturnValue = -1 Then
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnGood_Click(sender As Object, e As EventArgs) Handles btnGood.Click
        sbVote(True)
    End Sub

    Private Sub btnBad_Click(sender As Object, e As EventArgs) Handles btnBad.Click
        sbVote(False)
    End Sub

    Private Sub btnLike_Click(sender As Object, e As EventArgs) Handles btnLike.Click
        ' Like is recorded exactly as a good vote.
        sbVote(True)
    End Sub

    ''' <summary>
    ''' GoodTF and BadTF are always sent as opposites, so each call records one kind of vote. A
    ''' positive result refreshes the view, which then disables the vote buttons.
    ''' </summary>
    Private Sub sbVote(ByVal GoodTF As Boolean)
        Try
            Dim intReturnValue As Integer = CInt(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_VOTE_INSERT",
                    New SqlParameter("@ArticleKey", intBoardArticleKey),
                    New SqlParameter("@GoodTF", GoodTF),
                    New SqlParameter("@BadTF", Not GoodTF),
                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY)))
            If intReturnValue > 0 Then
                update_info()
            ElseIf intReturnValue = -1 Then
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnNoticeLarge_Click(sender As Object, e As EventArgs) Handles btnNoticeLarge.Click
        ' The bound check happens before the step, so the size tops out at 19: 18 becomes 19, and
        ' 19 stays 19.
        If intFontSize <= 18 Then
            intFontSize += 1
        End If
        txtArticleContents.Font = New Font(txtArticleContents.Font.Name, intFontSize)
        ' Both boxes take the article box's font name and the shared size, keeping the two texts
        ' the same.
        txtAdminReply.Font = New Font(txtArticleContents.Font.Name, intFontSize)
    End Sub

    Private Sub btnNoticeSmall_Click(sender As Object, e As EventArgs) Handles btnNoticeSmall.Click
        ' Mirrors the enlarge handler with a floor of 7: 8 becomes 7, and 7 stays 7.
        If intFontSize >= 8 Then
            intFontSize -= 1
        End If
        txtArticleContents.Font = New Font(txtArticleContents.Font.Name, intFontSize)
        txtAdminReply.Font = New Font(txtArticleContents.Font.Name, intFontSize)
    End Sub

    Private Sub lvComment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvComment.SelectedIndexChanged
        If lvComment.SelectedItems.Count = 0 Then
            ToolTip1.RemoveAll()
            Exit Sub
        End If
        ' The list may cut off long comments, so the selected comment's full text is shown as a
        ' tooltip.
        ToolTip1.SetToolTip(lvComment, lvComment.SelectedItems(0).SubItems(chComment.Index).Text)
    End Sub

    Private Sub lvComment_SizeChanged(sender As Object, e As EventArgs) Handles lvComment.SizeChanged
        ' The comment column takes the width the other columns leave: a 600-pixel list gives a
        ' 364-pixel column.
        chComment.Width = lvComment.Width - 236
    End Sub
End Class
