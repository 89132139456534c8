Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports RiverControl
Imports RiverControl.RcKakao
Imports Newtonsoft

''' <summary>
''' Registers a KakaoTalk channel ID as a message sender for the logged-in user, after loading
''' channel categories into a combo box when the form opens. The confirm button first looks for a
''' stored sender key in the database. If one exists and fnKakaoSenderSearch accepts it, the form
''' clicks OK itself; otherwise it inspects the channel's public profile page to decide whether the
''' phone and token step may proceed. btnGetToken_Click asks for a token sent over KakaoTalk.
''' btnOk_Click trades that token for a sender key when none is held yet, then registers the group
''' and inserts the database record.
''' </summary>
Public Class frmConfigSenderYellowIdAdd

    ''' <summary>
    ''' Sender key for the channel, shared by all the steps. It is empty until the database lookup
    ''' or the token registration fills it, and whether it is empty decides which path btnOk_Click
    ''' takes.
    ''' </summary>
    Dim strSenderKey As String = ""

#Region " Form Load "
    Private Sub frmConfigSenderYellowIdAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        update_category()
    End Sub

    ''' <summary>
    ''' Rebuilds the category list. A placeholder with an empty code sits at index 0, followed by
    ''' one entry per element of the JSON array, showing its name and carrying its code as the
    ''' value.
    ''' </summary>
    Private Sub update_category()
        Try
            cboCategory.BeginUpdate()

            cboCategory.Items.Clear()
            ' The empty code on this placeholder is what makes the category check in
            ' btnGetToken_Click fail until a real category is chosen.
            cboCategory.Items.Add(New RiverControl.RcCode("카테고리 선택", ""))

            Dim jArr As JArray = fnKakaoGetCategory()
            If jArr Is Nothing = False Then
                If jArr.Count > 0 Then
                    For i As Integer = 0 To jArr.Count - 1
                        Dim jItem As JToken = jArr.Item(i)
                        ' Each element must have name and code tokens. If one is missing, the call
                        ' throws and the error is reported, and the list keeps the items added so
                        ' far.
                        cboCategory.Items.Add(New RiverControl.RcCode(jItem.SelectToken("name").ToString, jItem.SelectToken("code").ToString))
                        jItem = Nothing
                    Next
                End If
            End If

        Catch ex As System.Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Runs after a failure too, so the placeholder is selected and the batched combo box
            ' update is closed.
            cboCategory.SelectedIndex = 0
            cboCategory.EndUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' 아이디 확인 버튼 클릭
    ''' </summary>
    Private Sub btnConfirmId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmId.Click
        If txtYellowId.Text.Length = 0 Then
            Call ShowMsg("카카오채널 아이디를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetExecProcSelect(DBENUM.Landelin, "CO_CALROFEN..CS_KAKAOCHANNEL_SELECT", _
                                     New SqlParameter("@ChannelId", txtYellowId.Text))

            If dt.Rows.Count > 0 Then
                ' If several rows match the channel ID, the SenderKey of the last row is the one
                ' kept.
                For Each drRow As DataRow In dt.Rows
                    strSenderKey = drRow.Item("SenderKey")
                Next
            End If

            ' A known sender key skips the profile check. If fnKakaoSenderSearch accepts it, the
            ' inputs are locked and OK is clicked in code, which runs the full registration in
            ' btnOk_Click. If it returns False, nothing on screen changes.
            If strSenderKey.Length > 0 Then
                If fnKakaoSenderSearch(strSenderKey) = True Then
                    txtYellowId.Enabled = False
                    btnConfirmId.Enabled = False
                    txtPhone.Enabled = False
                    btnGetToken.Enabled = False

                    btnOk.Enabled = True
                    btnOk.PerformClick()
                End If
            Else
                ' With no stored key, the public profile page for "@" plus the ID is fetched
                ' through a relay request. The returned markup is then searched for marker
                ' strings.
                Dim result As String = fnHttpWebReq("https://www.webreq-relay.example/Service/WebReq/request.aspx?qry=" & fnGetUrlEncodeUtf8("http://plus.kakao.com/home/@" & txtYellowId.Text) & "&id=icon_foot_dark", _
                                                    "", "POST", "UTF-8", "")

                If result.Length > 0 Then
                    ' All three markers must appear together for the channel to be treated as
                    ' private or deleted. The user is then offered the channel admin site.
                    If result.IndexOf("info_err") > 0 And result.IndexOf("비공개") > 0 And result.IndexOf("삭제") > 0 Then
                        txtYellowId.Enabled = True
                        btnConfirmId.Enabled = True
                        txtPhone.Enabled = False
                        btnGetToken.Enabled = False
                        If ShowMsg("입력한 카카오톡채널 아이디는 비공개 또는 삭제된 프로필입니다. 먼저 카카오톡채널 관리자를 등록하여 주세요." & vbNewLine _
                                    & "지금 카카오톡채널 사이트에 접속하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = Windows.Forms.DialogResult.Yes Then
                            Call fnShowWebPage("https://center-pf.kakao.com/")
                        End If

                    ElseIf result.IndexOf("icon_comfirm") > 0 Or result.IndexOf("ico_biz") > 0 Or result.IndexOf("ico_info") > 0 Or result.IndexOf("ico_official") > 0 Or result.IndexOf("공식채널") > 0 Then
                        txtYellowId.Enabled = False
                        btnConfirmId.Enabled = False
                        txtPhone.Enabled = True
                        btnGetToken.Enabled = True

                        Call ShowMsg("카카오톡채널 아이디가 확인되었습니다.", MsgBoxStyle.Information)
                    Else
                        ' The page loaded but matched neither case, so the channel is treated as
                        ' an ordinary one that must first be converted to a business channel.
                        txtYellowId.Enabled = True
                        btnConfirmId.Enabled = True
                        txtPhone.Enabled = False
                        btnGetToken.Enabled = False

                        Call ShowMsg("입력한 아이디는 일반 채널로 등록을 위해서는 비즈니스 채널로 전환하여야 합니다.", MsgBoxStyle.Exclamation)
                    End If
                Else
                    ' An empty response means the profile could not be read, so the user may retry
                    ' with the ID still editable.
                    txtYellowId.Enabled = True
                    btnConfirmId.Enabled = True
                    txtPhone.Enabled = False
                    btnGetToken.Enabled = False

                    Call ShowMsg("카카오채널 정보를 확인할 수 없습니다. 잠시 후 다시 확인해 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As System.Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 인증토큰 요청 버튼 클릭
    ''' </summary>
    Private Sub btnGetToken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetToken.Click
        If txtYellowId.Text.Length = 0 Then
            Call ShowMsg("카카오톡채널 아이디를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        If cboCategory.fnGetSelectedCode.Length = 0 Then
            Call ShowMsg("카테고리를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Anything shorter than six characters is rejected before the token request is made.
        If txtPhone.Text.Length < 6 Then
            Call ShowMsg("정확한 전화번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            ' The channel ID is sent with a leading "@", along with the digits of the phone number
            ' and the selected category code. On success, the token box and OK become usable.
            If fnKakaoGetToken("@" & txtYellowId.Text, txtPhone.fnGetNumber(False), cboCategory.fnGetSelectedCode()) = True Then
                txtAuthToken.Enabled = True
                btnOk.Enabled = True

                Call ShowMsg("카카오톡으로 전송된 토큰 번호를 입력한 후 확인을 클릭해 주세요.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

#Region " Form Vaild Check "
    ''' <summary>
    ''' Locks the panel and both buttons while registration runs. btnOk_Click unlocks them again in
    ''' its Finally block.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False


        Return True
    End Function
#End Region

#Region " Button Click "
    Private Overloads Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The token is exchanged only when the database lookup found no sender key.
            If strSenderKey.Length = 0 Then
                Dim result As String = fnKakaoRegisterToken(txtYellowId.Text, txtAuthToken.Text)
                If result.Length > 0 Then
                    Dim readJson As JObject = JObject.Parse(result)

                    ' The reply is nested, for example
                    ' {"code":"200","data":{"status":"A","senderKey":...}}. The outer code must be
                    ' the string 200. The data part is then parsed again, and status A yields the
                    ' sender key.
                    If readJson.SelectToken("code").ToString = "200" Then
                        result = readJson.SelectToken("data").ToString
                        readJson = JObject.Parse(result)

                        If readJson.SelectToken("status").ToString = "A" Then
                            strSenderKey = readJson.SelectToken("senderKey").ToString
                        Else
                            ShowMsg("차단 또는 삭제된 카카오채널입니다.", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        ' When the code is not 200, the server's own message is shown and
                        ' strSenderKey stays empty.
                        ShowMsg(readJson.SelectToken("message").ToString, MsgBoxStyle.Exclamation)
                    End If
                End If
            End If


            ' Skipped when the exchange failed or the channel was not active, so the form stays
            ' open for another try.
            If strSenderKey.Length > 0 Then
                If fnKakaoRegisterGroup(strSenderKey) = True Then
                    ' Stores the user key, channel ID and sender key. A positive scalar result is
                    ' taken as a successful insert.
                    Dim ret As Integer = fnGetExecProcScalar(DBENUM.Admin, "CS_USER_KAKAO_INSERT", _
                                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                                New SqlParameter("@YellowId", txtYellowId.Text), _
                                                                New SqlParameter("@SenderKey", strSenderKey))

                    If ret > 0 Then
                        Call fnAddWorking(WORK_INSERT, "[설정] 카카오톡채널 아이디 등록(" & txtYellowId.Text & ")", 0)
                        Call ShowMsg("카카오채널 아이디가 등록되었습니다. 감사합니다.", MsgBoxStyle.Information)
                        ' Setting DialogResult closes the form with OK when it is shown as a
                        ' dialog.
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    End If

                Else
                    Call ShowMsg("채널 등록을 완료하지 못하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As System.Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on every outcome, so a failed attempt leaves the form usable for another try.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnKakaoLink_Click(sender As Object, e As EventArgs) Handles btnKakaoLink.Click
        Call fnShowWebPage("https://center-pf.kakao.com/")
    End Sub

    Private Sub btnChannelError_Click(sender As Object, e As EventArgs) Handles btnChannelError.Click
        Call fnShowWebPage("https://guide.example/kakao-channel-register")
    End Sub

#End Region


End Class
