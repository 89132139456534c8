' User control with three tabs (notices, Q&A board and FAQ) that loads lists from stored
' procedures through DBCONN and shows the details of the selected entry. Every list refresh goes
' through update_list, which runs BackgroundWorker1. Its DoWork first refreshes the per-tab
' new-data markers, at most once every five minutes, and then reloads only the list of the
' currently selected tab, reporting progress per row. Filter changes, searches, tab switches and
' dialogs that return OK all call update_list, and a request that arrives while the worker is busy
' is remembered and replayed when the worker completes. Selection handlers copy the row key stored
' in each item's tag into the key fields, which the detail, modify and remove actions then read.
Imports System.ComponentModel
Imports RiverControl

Public Class ucCustomerCenter

    ''' <summary>
    ''' Key of the selected notice, 0 when none is selected; lvNotice_SelectedIndexChanged sets it
    ''' and UpdateInfo_Notice reads it.
    ''' </summary>
    Dim intNoticeKey As Integer = 0
    ''' <summary>
    ''' Set when update_list is called while the worker is still running. RunWorkerCompleted clears
    ''' it and starts one more refresh, so several requests made during one run collapse into a
    ''' single rerun.
    ''' </summary>
    Dim blnReloadAfterCancel As Boolean
    Dim intBoardDivKey As Integer = 0
    ''' <summary>
    ''' Article key of the selected board row, 0 when nothing is selected; the modify, remove and
    ''' detail actions refuse to run while it is 0.
    ''' </summary>
    Dim intBoardArticleKey As Integer = 0

    ''' <summary>
    ''' Key of the selected FAQ, read by UpdateInfo_Faq.
    ''' </summary>
    Dim intFaqKey As Integer = 0

    ''' <summary>
    ''' Point size shared by the notice and FAQ text boxes; the enlarge and shrink buttons step it
    ''' between 7 and 19.
    ''' </summary>
    Dim intFontSize As Integer = 12

    ''' <summary>
    ''' Stays False until Load has filled the lists, so update_list ignores calls raised while
    ''' controls are being set up during load, such as the initial board division selection.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Starts ten minutes in the past so that the first update_newdata call passes its five-minute
    ''' check and queries at once.
    ''' </summary>
    Dim dtpLastCheckNewData As Date = Now().AddMinutes(-10) 'NEW 업데이트 확인

    Private Sub ucCustomerCenter_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The board search range defaults to the last two months before the first query.
        dtpBoardDate.fnSetStartDate = Now.AddMonths(-2)

        ' FAQ categories must be in the combo before any FAQ query, because UpdateList_Faq reads
        ' the selected category.
        UpdateList_QnaDiv()
        UpdateList_FaqCategory()

        ' In test login mode the board cannot be written to from here: add, modify and remove stay
        ' disabled.
        If VARS_LOGIN_TEST_MODE_TF = True Then
            btnBoardAdd.Enabled = False
            btnBoardModify.Enabled = False
            btnBoardRemove.Enabled = False
        End If

        FORM_LOAD_COMPLETE_TF = True
        ' Single initial load of the active tab's list, made once all filters are in place.
        update_list()
    End Sub

    ''' <summary>
    ''' Public entry for the host to request a refresh of the visible tab; it follows the same busy
    ''' and replay rules as update_list.
    ''' </summary>
    Public Sub fnCallRefresh()
        update_list()
    End Sub

    ''' <summary>
    ''' Starts the background refresh. If one is already running, it requests cancellation and marks
    ''' a rerun instead. The rerun happens in RunWorkerCompleted, not here, so two workers never run
    ''' at once.
    ''' </summary>
    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = True Then
            If BackgroundWorker1.IsBusy = True Then
                blnReloadAfterCancel = True
                BackgroundWorker1.CancelAsync()
            Else
                ' Progress is reset and the overlay panel shown before starting;
                ' RunWorkerCompleted hides it again.
                ProgressBar1.Value = 0
                txtRate.Text = "0%"
                pnlProgress.Visible = True
                pnlProgress.BringToFront()

                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: it refreshes the new-data markers, then reloads only the list for
    ''' the selected tab. Errors are reported here instead of reaching RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            update_newdata()
            If TabControl1.SelectedTab.Name = tabNotice.Name Then
                UpdateList_Notice()
            ElseIf TabControl1.SelectedTab.Name = tabQna.Name Then
                UpdateList_Qna()
            ElseIf TabControl1.SelectedTab.Name = tabFaq.Name Then
                UpdateList_Faq()
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Receives the percentages the list loaders report per row; the text shows the same value, for
    ''' example 66 %.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub

    ''' <summary>
    ''' Hides the overlay, then performs the replay requested by update_list. The flag is cleared
    ''' first so the replayed call starts a fresh worker instead of marking another replay.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pnlProgress.Visible = False
        If blnReloadAfterCancel Then
            blnReloadAfterCancel = False
            update_list()
        End If
    End Sub

    ''' <summary>
    ''' Switching tabs must reload because DoWork fills only the selected tab's list.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        update_list()
    End Sub

    ''' <summary>
    ''' Throttled to one query per five minutes. Sets a tab's icon to image 0 when that tab's count
    ''' column is non-zero and clears it (-1) when it is zero. For example, a row with Notice=2,
    ''' Board=0 and Faq=1 marks only the notice and FAQ tabs.
    ''' </summary>
    Private Sub update_newdata()
        If dtpLastCheckNewData <= Now.AddMinutes(-5) Then
            Try
                Me.Cursor = Cursors.WaitCursor

                Dim dt As DataTable

                dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_CUSTOMER_SELECT_NEWDATA",
                                                New SqlClient.SqlParameter("@ProjectCode", "GalnoZo"))
                ' The timestamp moves only after a successful query; if the query throws, the next
                ' refresh tries again.
                dtpLastCheckNewData = Now

                ' With zero rows the tab icons keep their previous state.
                If dt.Rows.Count > 0 Then
                    ' With more than one row, each row overwrites the icons, so the last row
                    ' decides.
                    For Each R As DataRow In dt.Rows
                        If R("Notice") = 0 Then
                            tabNotice.ImageIndex = -1
                        Else
                            tabNotice.ImageIndex = 0 'New Data
                        End If

                        If R("Board") = 0 Then
                            tabQna.ImageIndex = -1
                        Else
                            tabQna.ImageIndex = 0 'New Data
                        End If

                        If R("Faq") = 0 Then
                            tabFaq.ImageIndex = -1
                        Else
                            tabFaq.ImageIndex = 0 'New Data
                        End If
                    Next
                End If
            Catch ex As Exception
                fnErrorReport(Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads notices for the date range and keyword, one item per row, keeping the full row in the
    ''' tag for the selection handler. Rows registered within the last two days get image 6.
    ''' </summary>
    Private Sub UpdateList_Notice()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_NOTICE_SELECT",
                                            New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@StartDate", dtpNoticeDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpNoticeDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtNoticeKeyword.Text))

            ' BeginUpdate is paired with EndUpdate in Finally so the list is redrawn even when
            ' filling fails.
            lvNotice.BeginUpdate()
            lvNotice.Items.Clear()

            Dim lvi As ListViewItem

            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    intCount += 1
                    ' Percentage of rows added so far, truncated: with 3 rows the reports are 33,
                    ' 66 and 100.
                    BackgroundWorker1.ReportProgress(Int((intCount / dt.Rows.Count) * 100))

                    lvi = lvNotice.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.Tag = New RcCode("", R)

                    If R("RegDate") > Now().AddDays(-2) Then
                        lvi.ImageIndex = 6
                    End If

                    lvi.Text = R("NoticeKey").ToString
                    lvi.SubItems.Add(R("NoticeTitle").ToString)
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(R("ReadCount")))
                    lvi.SubItems.Add(RcUserLib.fnFormatDate(R("RegDate")))

                    lvi = Nothing
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvNotice.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub UpdateInfo_Notice()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_NOTICE_SELECT",
                                            New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@ReadTF", True),
                                            New SqlClient.SqlParameter("@NoticeKey", intNoticeKey))

            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    ' The title is prefixed with a space, like the default title set on
                    ' deselection.
                    txtNoticeTitle.Text = " " & R("NoticeTitle")
                    txtNoticeText.Text = R("NoticeContents")

                    If R("LinkTitle").ToString.Length > 0 And R("LinkUrl").ToString.Length > 0 Then
                        pnlAddInfo.Visible = True

                        btnNoticeLink.Text = R("LinkTitle").ToString
                        btnNoticeLink.Tag = R("LinkUrl").ToString
                    Else
                        pnlAddInfo.Visible = False

                        btnNoticeLink.Text = ""
                        btnNoticeLink.Tag = ""
                    End If
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills the division list with a fixed all-boards item first, whose tag has no row and so
    ''' yields key 0. One item per active division follows, with its article count in silver and
    ''' image 1 when its latest post is under two days old.
    ''' </summary>
    Private Sub UpdateList_QnaDiv()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_DIV_SELECT",
                                            New SqlClient.SqlParameter("@ProjectCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@UseTF", 1))

            lvBoardDiv.BeginUpdate()
            lvBoardDiv.Items.Clear()

            Dim lvi As ListViewItem

            lvi = lvBoardDiv.Items.Add("", 0)
            lvi.UseItemStyleForSubItems = False
            lvi.Tag = New RcCode("")

            lvi.Text = "전체게시판"
            lvi.SubItems.Add("")

            lvi = Nothing

            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    lvi = lvBoardDiv.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.Tag = New RcCode("", R)

                    lvi.Text = R("BoardDivTitle").ToString
                    If R("RecentRegDate") > Now().AddDays(-2) Then
                        lvi.ImageIndex = 1
                    End If

                    ' ForeColor applies to this subitem only because UseItemStyleForSubItems was
                    ' set False above.
                    lvi.SubItems.Add("(" + RcUserLib.fnFormatComma(R("ArticleCount").ToString()) + ")").ForeColor = Color.Silver

                    lvi = Nothing
                Next

                ' Selects the all-boards item only when divisions exist; with none, nothing is
                ' selected and intBoardDivKey keeps its value.
                lvBoardDiv.Items(0).Selected = True
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvBoardDiv.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads board articles for the current division, date range, keyword and my-articles filter,
    ''' passing both login keys. Every branch below adds exactly two subitems after the key column
    ''' (status and public/private), so the later columns line up on every row.
    ''' </summary>
    Private Sub UpdateList_Qna()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_ARTICLE_SELECT",
                                            New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@BoardDivKey", intBoardDivKey),
                                            New SqlClient.SqlParameter("@MyArticleTF", chkMyArticleTF.Checked),
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@StartDate", dtpBoardDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpBoardDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtBoardKeyword.Text))

            lvBoard.BeginUpdate()
            lvBoard.Items.Clear()

            Dim lvi As ListViewItem

            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    intCount += 1
                    BackgroundWorker1.ReportProgress(Int((intCount / dt.Rows.Count) * 100))

                    lvi = lvBoard.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.Tag = New RcCode("", R)

                    If R("RegDate") > Now().AddDays(-2) Then
                        lvi.ImageIndex = 6
                    End If

                    ' Pinned notice rows show the notice label instead of a key. Turning
                    ' UseItemStyleForSubItems back on lets the yellow background cover the whole
                    ' row.
                    If R("NoticeTF") Then
                        lvi.UseItemStyleForSubItems = True
                        lvi.BackColor = Color.LightYellow

                        lvi.Text = "공지"
                        lvi.SubItems.Add("")
                        lvi.SubItems.Add("")
                    Else
                        lvi.Text = R("ArticleKey").ToString
                        ' When StatusTF is false, both the status and visibility columns stay
                        ' blank.
                        If R("StatusTF") Then
                            ' Known statuses get their own colour; any other value is shown as
                            ' stored, in the default colour.
                            Select Case R("ArticleStatus")
                                Case Is = "상담요청"
                                    lvi.SubItems.Add("상담요청").ForeColor = Color.OrangeRed
                                Case Is = "답변대기"
                                    lvi.SubItems.Add("답변대기").ForeColor = Color.DodgerBlue
                                Case Is = "답변완료"
                                    lvi.SubItems.Add("답변완료").ForeColor = Color.MediumSeaGreen
                                Case Is = "상담완료"
                                    lvi.SubItems.Add("상담완료").ForeColor = Color.Silver
                                Case Else
                                    lvi.SubItems.Add(R("ArticleStatus").ToString)
                            End Select

                            If R("LockTF") Then
                                lvi.SubItems.Add("비공개").ForeColor = Color.OrangeRed
                            Else
                                lvi.SubItems.Add("공개").ForeColor = Color.MediumSeaGreen
                            End If
                        Else
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add("")
                        End If

                    End If

                    lvi.SubItems.Add(R("ArticleTitle").ToString)

                    ' An attachment is marked with @ when DocFileName is non-empty.
                    If R("DocFileName").ToString.Length > 0 Then
                        lvi.SubItems.Add("@").ForeColor = Color.MediumSeaGreen
                    Else
                        lvi.SubItems.Add("")
                    End If

                    lvi.SubItems.Add(R("UserNickName").ToString)

                    ' Zero counts are drawn in silver so non-zero activity stands out; non-zero
                    ' values are comma formatted.
                    If R("ReadCount") = 0 Then
                        lvi.SubItems.Add("0").ForeColor = Color.Silver
                    Else
                        lvi.SubItems.Add(RcUserLib.fnFormatComma(R("ReadCount")))
                    End If
                    If R("CommentCount") = 0 Then
                        lvi.SubItems.Add("0").ForeColor = Color.Silver
                    Else
                        lvi.SubItems.Add(RcUserLib.fnFormatComma(R("CommentCount")))
                    End If
                    If R("LikeCount") = 0 Then
                        lvi.SubItems.Add("0").ForeColor = Color.Silver
                    Else
                        lvi.SubItems.Add(RcUserLib.fnFormatComma(R("LikeCount")))
                    End If

                    lvi.SubItems.Add(RcUserLib.fnFormatDate(R("RegDate")))
                    lvi = Nothing
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvBoard.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the FAQ category combo: a placeholder entry built with an empty second argument
    ''' comes first, then one entry per category from the database.
    ''' </summary>
    Private Sub UpdateList_FaqCategory()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_FAQ_CATEGORY_SELECT",
                                            New SqlClient.SqlParameter("@ProjectCode", "GalnoZo"))

            cboFaqCategory.BeginUpdate()
            cboFaqCategory.Items.Clear()

            cboFaqCategory.Items.Add(New RcCode("분류", ""))
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    cboFaqCategory.Items.Add(New RcCode(R("FaqCategory").ToString(), R("FaqCategory").ToString()))

                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            cboFaqCategory.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try

        ' Drop-down height is 16 px per item, clamped to 16..320: 5 items give 80, and 30 items
        ' give 320.
        cboFaqCategory.DropDownHeight = Math.Max(16, Math.Min(320, cboFaqCategory.Items.Count * 16))
        ' Index 0 is the placeholder, so the FAQ query starts with it selected.
        If cboFaqCategory.Items.Count > 0 Then
            cboFaqCategory.SelectedIndex = 0
        End If

        If cboFaqCategory.Items.Count = 0 Then
            cboFaqCategory.Enabled = False
        Else
            cboFaqCategory.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads FAQs for the selected category and keyword, showing the category in blue and the title
    ''' as a subitem. The row goes into the tag for lvFaq_SelectedIndexChanged.
    ''' </summary>
    Private Sub UpdateList_Faq()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_FAQ_SELECT",
                                            New SqlClient.SqlParameter("@ProjectCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@FaqCategory", RcCode.fnGetComboTextValue(cboFaqCategory)),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtFaqKeyword.Text))

            lvFaq.BeginUpdate()
            lvFaq.Items.Clear()

            Dim lvi As ListViewItem

            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    intCount += 1
                    BackgroundWorker1.ReportProgress(Int((intCount / dt.Rows.Count) * 100))

                    lvi = lvFaq.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.Tag = New RcCode("", R)

                    lvi.Text = R("FaqCategory").ToString
                    lvi.ForeColor = Color.DodgerBlue
                    lvi.SubItems.Add(R("FaqTitle").ToString)
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvFaq.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the FAQ selected by intFaqKey, with its category in brackets before the title, for
    ''' example " [category] title".
    ''' </summary>
    Private Sub UpdateInfo_Faq()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_FAQ_SELECT_READ",
                                            New SqlClient.SqlParameter("@FaqKey", intFaqKey))

            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    txtFaqTitle.Text = " [" & R("FaqCategory") & "] " & R("FaqTitle")
                    txtFaqContents.Text = R("FaqContents")
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' On deselection, resets the key, restores the default heading, empties the body and hides the
    ''' link panel. Otherwise it reads the key from the item's row and loads the detail directly on
    ''' the UI thread, not through the worker.
    ''' </summary>
    Private Sub lvNotice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvNotice.SelectedIndexChanged
        If lvNotice.SelectedItems.Count = 0 Then
            intNoticeKey = 0
            txtNoticeTitle.Text = " 엔트로FIT 공지사항"

            picNoticeImage.Visible = False

            txtNoticeText.Text = ""
            pnlAddInfo.Visible = False

            Exit Sub
        End If

        Try
            intNoticeKey = RcCode.fnCtype(lvNotice.SelectedItems(0).Tag).fnCodeRow("NoticeKey")

            UpdateInfo_Notice()
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Date changes, Enter in the keyword box and the search button all rerun the list through
    ''' update_list, which respects a running worker.
    ''' </summary>
    Private Sub dtpNoticeDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpNoticeDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtNoticeKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtNoticeKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnNoticeSearch_Click(sender As Object, e As EventArgs) Handles btnNoticeSearch.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Tag holds the URL set by UpdateInfo_Notice; an empty tag means no link, so nothing opens.
    ''' </summary>
    Private Sub btnNoticeLink_Click(sender As Object, e As EventArgs) Handles btnNoticeLink.Click
        If btnNoticeLink.Tag.ToString.Length > 0 Then
            RcUserLib.fnShowWebPage(btnNoticeLink.Tag.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Shared by both enlarge buttons. It increases the size only while it is 18 or less, so the
    ''' largest size reached is 19. Both text boxes are rebuilt with the notice box's font face.
    ''' </summary>
    Private Sub btnNoticeLarge_Click(sender As Object, e As EventArgs) Handles btnNoticeLarge.Click, btnFaqLarge.Click
        If intFontSize <= 18 Then
            intFontSize += 1
        End If

        txtNoticeText.Font = New Font(txtNoticeText.Font.Name, intFontSize)
        txtFaqContents.Font = New Font(txtNoticeText.Font.Name, intFontSize)
    End Sub

    ''' <summary>
    ''' Shared by both shrink buttons. It decreases the size only while it is 8 or more, so the
    ''' smallest size reached is 7; from the default 12 that takes five clicks.
    ''' </summary>
    Private Sub btnNoticeSmall_Click(sender As Object, e As EventArgs) Handles btnNoticeSmall.Click, btnFaqSmall.Click
        If intFontSize >= 8 Then
            intFontSize -= 1
        End If

        txtNoticeText.Font = New Font(txtNoticeText.Font.Name, intFontSize)
        txtFaqContents.Font = New Font(txtNoticeText.Font.Name, intFontSize)
    End Sub

    ''' <summary>
    ''' The all-boards item has no BoardDivKey in its tag, so fnCodeExists leads to key 0 for it;
    ''' any other division sets its key and reloads the articles. Clearing the selection sets 0
    ''' without reloading.
    ''' </summary>
    Private Sub lvBoardDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBoardDiv.SelectedIndexChanged
        If lvBoardDiv.SelectedItems.Count = 0 Then
            intBoardDivKey = 0
            Exit Sub
        End If

        Try
            Dim cd As RcCode
            cd = RcCode.fnCtype(lvBoardDiv.SelectedItems(0).Tag)

            If cd.fnCodeExists("BoardDivKey") Then
                intBoardDivKey = cd.fnCodeRow("BoardDivKey")
            Else
                intBoardDivKey = 0
            End If
            cd = Nothing

            update_list()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only records the article key; the detail, modify and remove actions read the author and
    ''' status from the selected item's tag themselves.
    ''' </summary>
    Private Sub lvBoard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBoard.SelectedIndexChanged
        If lvBoard.SelectedItems.Count = 0 Then
            intBoardArticleKey = 0
            Exit Sub
        End If

        Try
            intBoardArticleKey = RcCode.fnCtype(lvBoard.SelectedItems(0).Tag).fnCodeRow("ArticleKey")
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnBoardRefresh_Click(sender As Object, e As EventArgs) Handles btnBoardRefresh.Click
        update_list()
    End Sub

    Private Sub dtpBoardDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpBoardDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtBoardKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtBoardKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnBoardSearch_Click(sender As Object, e As EventArgs) Handles btnBoardSearch.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Opens the new-article dialog for the current division with article key 0; the list reloads
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub btnBoardAdd_Click(sender As Object, e As EventArgs) Handles btnBoardAdd.Click
        Try
            Dim frm As frmCustomerBoardAdd
            frm = New frmCustomerBoardAdd(intBoardDivKey, 0)
            If frm.ShowDialog() = DialogResult.OK Then
                update_list()
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnBoardModify_Click(sender As Object, e As EventArgs) Handles btnBoardModify.Click
        sbBoardModify()
    End Sub

    ''' <summary>
    ''' Editing is allowed only when the selected item's user key or login user key matches the
    ''' logged-in one, and only while the status is neither 답변완료 nor 상담완료. It then reopens the add
    ''' dialog with the article key.
    ''' </summary>
    Private Sub sbBoardModify()
        If intBoardArticleKey = 0 Then
            ShowMsg("수정할 게시물을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intUserKey As Integer = 0
            Dim intLoginUserKey As Integer = 0
            Dim strArticleStatus As String = ""

            Dim cd As RcCode
            cd = RcCode.fnCtype(lvBoard.SelectedItems(0).Tag)
            intUserKey = cd.fnCode("UserKey")
            intLoginUserKey = cd.fnCode("LoginUserKey")
            strArticleStatus = cd.fnCode("ArticleStatus")
            cd = Nothing

            ' The edit is rejected only when both keys differ, so a match on either one is enough.
            If intUserKey <> VARS_LOGIN_USER_KEY And intLoginUserKey <> VARS_LOGIN_LOGINUSER_KEY Then
                ShowMsg("자신이 작성한 글만 수정할 수 있습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If strArticleStatus = "답변완료" Or strArticleStatus = "상담완료" Then
                ShowMsg(strArticleStatus & " 상태의 글은 수정할 수 없습니다. 답변 확인 후 재문의하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim frm As frmCustomerBoardAdd
            frm = New frmCustomerBoardAdd(intBoardDivKey, intBoardArticleKey)
            If frm.ShowDialog() = DialogResult.OK Then
                update_list()
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub lvBoard_DoubleClick(sender As Object, e As EventArgs) Handles lvBoard.DoubleClick
        sbBoardDetail()
    End Sub

    ''' <summary>
    ''' Deletion needs a selection, a Yes on the confirmation and authorship under the same
    ''' either-key rule as modify. The delete procedure's scalar result then decides: above 0 logs
    ''' the work entry, informs and reloads; -1 shows a generic error; any other value shows
    ''' nothing.
    ''' </summary>
    Private Sub btnBoardRemove_Click(sender As Object, e As EventArgs) Handles btnBoardRemove.Click
        If intBoardArticleKey = 0 Then
            ShowMsg("삭제할 게시물을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' 36 is MsgBoxStyle.Question (32) plus YesNo (4).
        If ShowMsg("선택한 게시물을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", 36) = DialogResult.No Then
            Exit Sub
        End If

        Try
            Dim intUserKey As Integer = 0
            Dim intLoginUserKey As Integer = 0
            Dim strArticleStatus As String = ""

            Dim cd As RcCode
            cd = RcCode.fnCtype(lvBoard.SelectedItems(0).Tag)
            intUserKey = cd.fnCode("UserKey")
            intLoginUserKey = cd.fnCode("LoginUserKey")
            strArticleStatus = cd.fnCode("ArticleStatus")
            cd = Nothing

            If intUserKey <> VARS_LOGIN_USER_KEY And intLoginUserKey <> VARS_LOGIN_LOGINUSER_KEY Then
                ShowMsg("자신이 작성한 글만 삭제할 수 있습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim intValue As Integer
            intValue = DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_BOARD_ARTICLE_DELETE",
                                                  New SqlClient.SqlParameter("@ArticleKey", intBoardArticleKey),
                                                  New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                  New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY))

            If intValue > 0 Then
                fnAddWorking(WORK_DELETE, "글 삭제", 0)
                ShowMsg("게시물이 삭제되었습니다.", MsgBoxStyle.Information)
                update_list()
            ElseIf intValue = -1 Then
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnBoardDetail_Click(sender As Object, e As EventArgs) Handles btnBoardDetail.Click
        sbBoardDetail()
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for the selected article. Private articles open only for their
    ''' author, judged by the same either-key rule, while public ones open for everyone.
    ''' </summary>
    Private Sub sbBoardDetail()
        If intBoardArticleKey = 0 Then
            ShowMsg("확인할 게시물을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intUserKey As Integer = 0
            Dim intLoginUserKey As Integer = 0
            Dim strArticleStatus As String = ""
            Dim blnLockTF As Boolean = False

            Dim cd As RcCode
            cd = RcCode.fnCtype(lvBoard.SelectedItems(0).Tag)
            intUserKey = cd.fnCode("UserKey")
            intLoginUserKey = cd.fnCode("LoginUserKey")
            strArticleStatus = cd.fnCode("ArticleStatus")
            blnLockTF = cd.fnCode("LockTF")
            cd = Nothing

            If blnLockTF = True Then '비공개 게시물
                If intUserKey <> VARS_LOGIN_USER_KEY And intLoginUserKey <> VARS_LOGIN_LOGINUSER_KEY Then
                    '본인 글이 아니면 비공개 게시물은 확인 불가 해야함
                    ShowMsg("비공개 게시물은 확인할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If


            Dim frm As frmCustomerBoardDetail
            frm = New frmCustomerBoardDetail(intBoardDivKey, intBoardArticleKey)
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub chkMyArticleTF_CheckedChanged() Handles chkMyArticleTF.CheckedChanged
        update_list()
    End Sub

    ''' <summary>
    ''' On deselection, clears the FAQ key and resets the heading and body. Otherwise it reads the
    ''' detail synchronously for the row key in the tag.
    ''' </summary>
    Private Sub lvFaq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvFaq.SelectedIndexChanged
        If lvFaq.SelectedItems.Count = 0 Then
            intFaqKey = 0
            txtFaqTitle.Text = " 자주묻는질문"
            txtFaqContents.Text = ""

            Exit Sub
        End If

        Try
            intFaqKey = RcCode.fnCtype(lvFaq.SelectedItems(0).Tag).fnCodeRow("FaqKey")

            UpdateInfo_Faq()
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub txtFaqKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtFaqKeyword.KeyEnter
        update_list()
    End Sub

    ''' <summary>
    ''' Both this button and Enter in the keyword box rerun the FAQ list with the current category.
    ''' </summary>
    Private Sub txtFaqSearch_Click(sender As Object, e As EventArgs) Handles txtFaqSearch.Click
        update_list()
    End Sub
End Class
