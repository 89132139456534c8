' Edits one stored message template. On load it fills a list of placeholder variables and reads
' the stored template row for the logged-in user and TempKey. While the stored status is not
' final, it also asks RcKakao for the live inspection status and logs that status, with the latest
' reviewer comment, through a stored procedure. Editing stays locked unless a REJ status is seen
' from either source. On OK, input is checked and the database row is updated; only if that
' succeeds is the change sent to RcKakao. strTempCode and strTempName are filled by the row read
' and used by the later calls.
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports RiverControl

Public Class frmConfigTalkTemplateModify
    ''' <summary>
    ''' Both keys are stored before Load runs, because the load handlers read them. SenderKey is
    ''' passed only to RcKakao calls, while TempKey is passed to every stored procedure.
    ''' </summary>
    Sub New(SenderKey As String, TempKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        strSenderKey = SenderKey
        intTempKey = TempKey

    End Sub
    Dim strSenderKey As String = ""
    Dim intTempKey As Integer = 0
    ''' <summary>
    ''' Filled from the database row. The live lookup and btnOk_Click both depend on these, so they
    ''' stay empty if the row read returns nothing.
    ''' </summary>
    Dim strTempCode As String = ""
    Dim strTempName As String = ""

    ''' <summary>
    ''' The unlock flag is set to True only when a REJ status is seen and is never reset, so a REJ
    ''' from either the stored row or the live check keeps the editor open.
    ''' </summary>
    Dim blnTempModifyTF As Boolean = False
    Private Sub frmConfigTalkTemplateModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        update_kakao_vars()
        update_kakao_template()
    End Sub

    '카카오 API에 등록된 템플릿 정보를 읽어옴
    Private Sub update_kakao_template()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Reads the template by user and TempKey. Each row overwrites the same fields and
            ' controls, so with several rows the last one's values win.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOTALK_TEMPLATE_SELECT", New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@TempKey", intTempKey))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    strTempCode = dr("TempCode").ToString
                    strTempName = dr("TempName").ToString

                    txtTempMessage.Text = dr("TempMessage").ToString
                    txtButtonName.Text = dr("ButtonName").ToString
                    txtButtonLink.Text = dr("ButtonLink").ToString

                    ' Both button values must be present to tick the box. Setting Checked fires
                    ' chkButtonTF_CheckedChanged and enables the button fields, which is why the
                    ' lock further down has to come after this step.
                    If dr("ButtonName").ToString.Length > 0 And dr("ButtonLink").ToString.Length > 0 Then
                        chkButtonTF.Checked = True
                    End If

                    ' Maps the stored status code to display text and a colour. An unknown code
                    ' leaves txtTempStatus unchanged.
                    Select Case dr("TempStatus").ToString
                        Case "REG"
                            txtTempStatus.Text = "접수"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "APL"
                            txtTempStatus.Text = "등록"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "INS"
                            txtTempStatus.Text = "검수중"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "COM"
                            txtTempStatus.Text = "승인"
                            txtTempStatus.ForeColor = Color.MediumSeaGreen
                        Case "REJ"
                            txtTempStatus.Text = "반려"
                            txtTempStatus.ForeColor = Color.OrangeRed

                            blnTempModifyTF = True

                    End Select

                    '승인완료 및 반려가 아닌 경우 카카오 API를 통해 템플릿 상태 확인
                    If Not (dr("TempStatus").ToString = "COM" Or dr("TempStatus").ToString = "REJ") Then
                        update_kakao_template_realtime()
                    End If

                    '반려가 아닐 경우 수정금지
                    If blnTempModifyTF = False Then
                        txtTempMessage.Enabled = False
                        chkButtonTF.Enabled = False
                        txtButtonName.Enabled = False
                        txtButtonLink.Enabled = False

                        btnOK.Enabled = False

                    End If

                    txtCommentContents.Text = dr("CommentContents").ToString
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '카카오 API를 통해 템플릿 상태 조회 및 업데이트
    Private Sub update_kakao_template_realtime()
        Try
            ' An empty response skips everything that follows, including the database log.
            Dim sJsonObject As String = RcKakao.fnKakaoTemplateSearch(strSenderKey, strTempCode)
            If sJsonObject.Length > 0 Then
                Dim jResult As JObject = JObject.Parse(sJsonObject)

                ' The status and comments sit inside the data member, which is turned back into
                ' text and parsed again as its own object.
                If jResult.SelectToken("code").ToString = "200" Then
                    sJsonObject = jResult.SelectToken("data").ToString

                    Dim jResultData As JObject = JObject.Parse(sJsonObject)

                    Dim strTempStatus As String = jResultData.SelectToken("inspectionStatus").ToString()

                    Dim strCommentId As String = ""
                    Dim strCommentContents As String = ""
                    Dim strCommentUserName As String = ""
                    Dim strCommentCreatedAt As String = ""
                    Dim strCommentStatus As String = ""

                    ' Uses the same mapping as the stored status, and Case Else keeps the current
                    ' display for any other code. For example, a live APL replaces the '접수' text
                    ' set from a stored REG with '등록'.
                    Select Case strTempStatus

                        Case "REG"
                            txtTempStatus.Text = "접수"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "APL"
                            txtTempStatus.Text = "등록"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "INS"
                            txtTempStatus.Text = "검수중"
                            txtTempStatus.ForeColor = Color.DodgerBlue
                        Case "COM"
                            txtTempStatus.Text = "승인"
                            txtTempStatus.ForeColor = Color.MediumSeaGreen
                        Case "REJ"
                            txtTempStatus.Text = "반려"
                            txtTempStatus.ForeColor = Color.OrangeRed

                            blnTempModifyTF = True
                        Case Else

                    End Select
                    '반려가 아닐 경우 수정금지
                    If blnTempModifyTF = False Then
                        txtTempMessage.Enabled = False
                        chkButtonTF.Enabled = False
                        txtButtonName.Enabled = False
                        txtButtonLink.Enabled = False

                        btnOK.Enabled = False

                    End If

                    'APL - 등록
                    'INS - 검수중
                    'COM - 승인
                    'REJ - 반려

                    Dim strCommentCheck As String = jResultData("commentsList").ToString().Trim
                    If strCommentCheck.Length > 0 Then
                        Dim jArrayComment As JArray = JArray.Parse(strCommentCheck)
                        If jArrayComment.Count > 0 Then
                            ' Only the last entry is used; with three comments that is index 2.
                            ' The list order is taken as the service returns it.
                            Dim jTokenComment As JToken = jArrayComment.Item(jArrayComment.Count - 1)
                            strCommentId = jTokenComment.SelectToken("id").ToString
                            strCommentContents = jTokenComment.SelectToken("content").ToString
                            strCommentUserName = jTokenComment.SelectToken("userName").ToString
                            strCommentCreatedAt = jTokenComment.SelectToken("createdAt").ToString
                            strCommentStatus = jTokenComment.SelectToken("status").ToString
                        End If

                        ' Empty content leaves the previous comment text on screen.
                        If strCommentContents.Length > 0 Then
                            txtCommentContents.Text = strCommentContents
                        End If
                    End If

                    ' Runs on every successful lookup, even without comments. In that case the
                    ' comment parameters are empty strings passed alongside the live status.
                    DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOTALK_TEMPLATE_COMMENT_INSERT",
                                         New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                         New SqlClient.SqlParameter("@TempKey", intTempKey),
                                         New SqlClient.SqlParameter("@TempStatus", strTempStatus),
                                         New SqlClient.SqlParameter("@CommentId", strCommentId),
                                         New SqlClient.SqlParameter("@CommentUserName", strCommentUserName),
                                         New SqlClient.SqlParameter("@CommentStatus", strCommentStatus),
                                         New SqlClient.SqlParameter("@CommentContents", strCommentContents),
                                         New SqlClient.SqlParameter("@CreateDate", strCommentCreatedAt))
                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    '카카오 알림톡 변수 목록
    Private Sub update_kakao_vars()
        Try
            With Me.lvKakaoVars.Items
                ' Each item's text is the exact placeholder that lvKakaoVars_DoubleClick inserts,
                ' and the sub-item is the description shown beside it.
                .Add("#{번호}", 0).SubItems.Add("회원 번호")
                .Add("#{이름}", 0).SubItems.Add("회원 이름")
                .Add("#{이름2}", 0).SubItems.Add("성을 제외한 이름")
                .Add("#{별명}", 0).SubItems.Add("회원 별명")
                .Add("#{호칭}", 0).SubItems.Add("회원 호칭")
                .Add("#{그룹}", 0).SubItems.Add("회원 그룹명")
                .Add("#{담당자}", 0).SubItems.Add("회원 정보상의 담당자")
                .Add("#{포인트}", 0).SubItems.Add("회원의 현재 포인트 잔액")
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disables the panel and buttons up front so nothing can be clicked while message boxes are
    ''' open. Every False return leaves them disabled, and btnOk_Click re-enables them.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        Me.pnlMain.Enabled = False
        Me.btnOk.Enabled = False
        Me.btnCancel.Enabled = False

        If txtTempMessage.Text.Length = 0 Then
            ShowMsg("템플릿 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtTempMessage.Focus()
            Return False
        End If

        If chkButtonTF.Checked = True Then
            ' The button name needs at least two characters, so a single letter fails.
            If txtButtonName.Text.Length < 2 Then
                ShowMsg("버튼 이름을 2자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
                txtButtonName.Focus()
                Return False
            End If


            If txtButtonLink.Text.Length = 0 Then
                ShowMsg("버튼 클릭시 연결된 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                txtButtonLink.Focus()
                Return False
            End If
        End If

        ' The Yes/No confirmation is the last check, so answering No counts as a failed
        ' validation.
        If ShowMsg("알림톡 템플릿을 등록하시겠습니까? (등록 신청한 템플릿은 카카오 검수 완료 후 사용이 가능합니다.)", MsgBoxStyle.Question + vbYesNo) = DialogResult.No Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            Me.pnlMain.Enabled = True
            Me.btnOk.Enabled = True
            Me.btnCancel.Enabled = True
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Clearing unticked button fields sends empty values to both the stored procedure and
            ' the remote update, so earlier button data is not kept.
            If chkButtonTF.Checked = False Then
                txtButtonName.Text = ""
                txtButtonLink.Text = ""
            End If

            ' The scalar result decides the path: a value above zero continues to the remote
            ' update, and anything else is reported. A value CInt cannot convert lands in the
            ' Catch.
            Dim intResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOTALK_TEMPLATE_UPDATE",
                                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                New SqlClient.SqlParameter("@TempKey", intTempKey),
                                                                New SqlClient.SqlParameter("@TempMessage", txtTempMessage.Text),
                                                                New SqlClient.SqlParameter("@ButtonName", txtButtonName.Text),
                                                                New SqlClient.SqlParameter("@ButtonLink", txtButtonLink.Text)))
            If intResult > 0 Then

                ' The remote update runs only after the database update returned a positive
                ' result. If this returns False, the database row has already been changed.
                If RcKakao.fnKakaoTemplateUpdate(strSenderKey, strTempCode, strTempName, txtTempMessage.Text, txtButtonName.Text, txtButtonLink.Text) = True Then
                    fnAddWorking(WORK_UPDATE, "[설정] 알림톡 템플릿 수정", 0)
                    ShowMsg("템플릿 수정 신청이 완료되었습니다.", MsgBoxStyle.Information)
                    ' Setting DialogResult closes the form when it was shown modally and reports
                    ' success to the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    ShowMsg("템플릿을 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
                End If

            Else
                If intTempKey = -1 Then
                    ShowMsg("이미 등록된 템플릿 이름입니다.", MsgBoxStyle.Exclamation)
                Else
                    ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Restores the controls disabled by fnFormValidCheck, whatever the outcome.
            Me.pnlMain.Enabled = True
            Me.btnOk.Enabled = True
            Me.btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub lvKakaoVars_DoubleClick(sender As Object, e As EventArgs) Handles lvKakaoVars.DoubleClick
        If lvKakaoVars.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' AppendText adds the placeholder at the end of the message, not at the caret, and only
        ' the first selected item is used.
        txtTempMessage.AppendText(lvKakaoVars.SelectedItems(0).Text)

    End Sub

    Private Sub btnTemplateGuide_Click(sender As Object, e As EventArgs) Handles btnTemplateGuide.Click
        fnShowWebPage("https://guide.example/talk-template")
    End Sub

    Private Sub btnLinkConfirm_Click(sender As Object, e As EventArgs) Handles btnLinkConfirm.Click
        ' An empty link is rejected before opening; any other text is passed on unchanged.
        If txtButtonLink.Text.Length = 0 Then
            ShowMsg("접속할 URL을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        fnShowWebPage(txtButtonLink.Text)

    End Sub

    ''' <summary>
    ''' Keeps the button inputs in step with the checkbox. This also fires when the load ticks the
    ''' box from stored values.
    ''' </summary>
    Private Sub chkButtonTF_CheckedChanged() Handles chkButtonTF.CheckedChanged
        txtButtonName.Enabled = chkButtonTF.Checked
        txtButtonLink.Enabled = chkButtonTF.Checked
        btnLinkConfirm.Enabled = chkButtonTF.Checked
    End Sub
End Class
