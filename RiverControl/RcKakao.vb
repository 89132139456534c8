' Wraps a remote business-messaging web service for Kakao channels: looking up business
' categories, requesting and registering a sender token, registering and checking sender profiles,
' and creating, reading, updating and deleting message templates. Every method appends an endpoint
' page and a UTF-8 URL-encoded query to BASE_URL, sends a GET through RcUserLib.fnHttpWebReq, and,
' where it reads the reply, parses a JSON object whose "code" field is compared as text. Failures
' are logged through RcReport.fnErrorReportMyself, and in several methods also shown in a message
' box, rather than thrown, so callers see only a default result. fnKakaoRegisterToken and
' fnKakaoTemplateSearch hand back the raw reply text for the caller to interpret.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public NotInheritable Class RcKakao
    ''' <summary>
    ''' Shared prefix for every endpoint; each method adds a page name and, except the category
    ''' lookup, a "?" and its query string.
    ''' </summary>
    Private Shared BASE_URL As String = "http://bizmsg.example/Service/BizTalk/"

    ''' <summary>
    ''' 카카오 업종코드 조회
    ''' </summary>
    Public Shared Function fnKakaoGetCategory() As JArray
        ' Stays Nothing unless the reply parses and its code is "200", so a caller must treat
        ' Nothing as any failure: empty reply, other code, or a caught exception.
        Dim ja As JArray = Nothing

        Try
            Dim strUri = BASE_URL & "CategorySearch.aspx"
            Dim strMsg As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            ' An empty reply skips parsing entirely and the default result is returned without any
            ' report.
            If strMsg.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strMsg)
                ' ToString on the code value gives the same text whether the server sends 200 as a
                ' number or as a string; a missing code field makes SelectToken return Nothing,
                ' and the resulting exception lands in the Catch.
                If jo.SelectToken("code").ToString() = "200" Then
                    strMsg = jo.SelectToken("data").ToString()
                    ' The data token is turned back into JSON text and reparsed as an array; if
                    ' data is not an array, the parse throws, is logged, and Nothing is returned.
                    ja = JArray.Parse(strMsg)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoGetCategory", ex, "")
        End Try

        Return ja
    End Function

    ''' <summary>
    ''' 카카오 인증토큰요청 (인증번호 전송)
    ''' </summary>
    ''' <param name="strChannelId">카카오 채널아이디</param>
    ''' <param name="strPhone">인증번호 수신 전화번호</param>
    ''' <param name="strCategoryCode">업종코드</param>
    Public Shared Function fnKakaoGetToken(strChannelId As String, strPhone As String, strCategoryCode As String) As Boolean
        ' False covers an empty reply and any caught exception as well as a rejected request.
        Dim bolRet As Boolean = False

        Try
            ' Each value is encoded separately, so characters such as & or = inside a channel id
            ' or phone number cannot split the query.
            Dim strQuery As String = String.Format("channelId={0}&phoneNumber={1}&categoryCode={2}",
                                                    RcUserLib.fnGetUrlEncodeUtf8(strChannelId),
                                                    RcUserLib.fnGetUrlEncodeUtf8(strPhone),
                                                    RcUserLib.fnGetUrlEncodeUtf8(strCategoryCode))
            Dim strUri As String = BASE_URL & "SenderCreate.aspx?" & strQuery
            Dim strMsg As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strMsg.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strMsg)
                If jo.SelectToken("code").ToString() = "200" Then
                    bolRet = True
                Else
                    ' On a non-200 code the server's message is logged wrapped in a new Exception
                    ' and also shown to the user; the method then returns False.
                    RcReport.fnErrorReportMyself("fnKakaoGetToken", New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoGetToken", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 카카오 인증토큰 등록 (인증번호 확인)
    ''' </summary>
    ''' <param name="strChannelId">카카오 채널아이디</param>
    ''' <param name="strToken">발신프로필 인증번호</param>
    Public Shared Function fnKakaoRegisterToken(strChannelId As String, strToken As String) As String
        Dim strResult As String = ""

        Try
            Dim strQuery As String = String.Format("channelId={0}&token={1}",
                                                    RcUserLib.fnGetUrlEncodeUtf8(strChannelId),
                                                    RcUserLib.fnGetUrlEncodeUtf8(strToken))
            Dim strUri As String = BASE_URL & "RegisterToken.aspx?" & strQuery
            ' The reply is returned unparsed, so the caller must read its code itself; after an
            ' exception the empty string set above comes back, which looks the same as an empty
            ' reply.
            strResult = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoRegisterToken", ex, "")
        End Try

        Return strResult
    End Function

    ''' <summary>
    ''' 대행사 계정에 종속된 하위(연동) 프로필 그룹등록
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    Public Shared Function fnKakaoRegisterGroup(strSenderKey As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            Dim strQuery As String = String.Format("senderKey={0}", RcUserLib.fnGetUrlEncodeUtf8(strSenderKey))
            Dim strUri As String = BASE_URL & "RegisterGroup.aspx?" & strQuery
            Dim strMsg As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strMsg.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strMsg)
                ' Code "509" is accepted alongside "200", so both give True; unlike the other
                ' methods that check a code, a rejection here is only logged and no message box
                ' appears.
                If jo.SelectToken("code").ToString() = "200" Or
                    jo.SelectToken("code").ToString() = "509" Then
                    bolRet = True
                Else
                    RcReport.fnErrorReportMyself("fnKakaoRegisterGroup", New Exception(jo.SelectToken("message").ToString()), "")
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoRegisterGroup", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 발신프로필 상세정보
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    Public Shared Function fnKakaoSenderSearch(strSenderKey As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            Dim strQuery As String = "senderKey=" & RcUserLib.fnGetUrlEncodeUtf8(strSenderKey)
            Dim strUri As String = BASE_URL & "SenderSearch.aspx?" & strQuery
            Dim strResult As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strResult.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strResult)
                ' A successful call can still return False: the data object is reparsed, and only
                ' a status of "A" counts as usable.
                If jo.SelectToken("code").ToString() = "200" Then
                    strResult = jo.SelectToken("data").ToString()
                    jo = JObject.Parse(strResult)
                    If jo.SelectToken("status").ToString() = "A" Then
                        bolRet = True
                    Else
                        ' Any status other than "A" warns the user that the Kakao channel is
                        ' blocked or deleted, and False is returned without logging.
                        MsgBox("차단 또는 삭제된 카카오채널입니다.", vbExclamation)
                    End If
                Else
                    RcReport.fnErrorReportMyself("fnKakaoSenderSearch",
                        New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoSenderSearch", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 발신프로필 삭제하기 - 휴면 및 풀리턴 중인 계정 제거
    ''' </summary>
    ''' <param name="strChannelId">카카오 채널아이디</param>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    Public Shared Function fnKakaoSenderDelete(strChannelId As String, strSenderKey As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            Dim strQuery As String = String.Format("channelId={0}&senderKey={1}",
                                                    RcUserLib.fnGetUrlEncodeUtf8(strChannelId),
                                                    RcUserLib.fnGetUrlEncodeUtf8(strSenderKey))
            Dim strUri As String = BASE_URL & "SenderDelete.aspx?" & strQuery
            Dim strMsg As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strMsg.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strMsg)
                ' Code "902" is treated as success along with "200", so the caller gets True for
                ' both.
                If jo.SelectToken("code").ToString() = "200" Or
                    jo.SelectToken("code").ToString() = "902" Then
                    bolRet = True
                Else
                    RcReport.fnErrorReportMyself("fnKakaoSenderSearch",
                        New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoSenderSearch", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 카카오 메세지 템플릿 조회
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    ''' <param name="strTempCode">카카오 Template 코드</param>
    Public Shared Function fnKakaoTemplateSearch(strSenderKey As String, strTempCode As String) As String
        Dim strResult As String = ""

        Try
            Dim strQuery As String = "senderKey=" & RcUserLib.fnGetUrlEncodeUtf8(strSenderKey) &
                                        "&templateCode=" & RcUserLib.fnGetUrlEncodeUtf8(strTempCode)
            Dim strUri As String = BASE_URL & "TemplateSearch.aspx?" & strQuery
            ' Like fnKakaoRegisterToken, the raw reply is passed through for the caller to parse,
            ' with an empty string after an exception.
            strResult = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoTemplateSearch", ex, "")
        End Try

        Return strResult
    End Function

    ''' <summary>
    ''' 메세지 Template 등록
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    ''' <param name="strTempCode">카카오 Template 코드</param>
    ''' <param name="strTempName">Template 명칭</param>
    ''' <param name="strTempContent">Template 내용</param>
    ''' <param name="strBtnName">Template 버튼 명칭</param>
    ''' <param name="strBtnLink">Template 버튼 링크</param>
    Public Shared Function fnKakaoTemplateCreate(strSenderKey As String, strTempCode As String,
                                                 strTempName As String, strTempContent As String,
                                                 strBtnName As String, strBtnLink As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            ' All six values travel as encoded query parameters of a GET; the button name and link
            ' pair is always included in the query.
            Dim strQuery As String = "senderKey=" & RcUserLib.fnGetUrlEncodeUtf8(strSenderKey) &
                                        "&templateCode=" & RcUserLib.fnGetUrlEncodeUtf8(strTempCode) &
                                        "&templateName=" & RcUserLib.fnGetUrlEncodeUtf8(strTempName) &
                                        "&templateContent=" & RcUserLib.fnGetUrlEncodeUtf8(strTempContent) &
                                        "&buttonName=" & RcUserLib.fnGetUrlEncodeUtf8(strBtnName) &
                                        "&buttonUrl=" & RcUserLib.fnGetUrlEncodeUtf8(strBtnLink)
            Dim strUri As String = BASE_URL & "TemplateCreate.aspx?" & strQuery
            Dim strResult As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strResult.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strResult)
                If jo.SelectToken("code").ToString() = "200" Then
                    bolRet = True
                Else
                    RcReport.fnErrorReportMyself("fnKakaoTemplateCreate",
                        New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoTemplateCreate", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 메세지 Template 수정
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    ''' <param name="strTempCode">카카오 Template 코드</param>
    ''' <param name="strTempName">Template 명칭</param>
    ''' <param name="strTempContent">Template 내용</param>
    ''' <param name="strBtnName">Template 버튼 명칭</param>
    ''' <param name="strBtnLink">Template 버튼 링크</param>
    Public Shared Function fnKakaoTemplateUpdate(strSenderKey As String, strTempCode As String,
                                                 strTempName As String, strTempContent As String,
                                                 strBtnName As String, strBtnLink As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            ' Builds the same six-field query as fnKakaoTemplateCreate and differs only in the
            ' endpoint page, so a change to the parameter set must be made in both.
            Dim strQuery As String = "senderKey=" & RcUserLib.fnGetUrlEncodeUtf8(strSenderKey) &
                                        "&templateCode=" & RcUserLib.fnGetUrlEncodeUtf8(strTempCode) &
                                        "&templateName=" & RcUserLib.fnGetUrlEncodeUtf8(strTempName) &
                                        "&templateContent=" & RcUserLib.fnGetUrlEncodeUtf8(strTempContent) &
                                        "&buttonName=" & RcUserLib.fnGetUrlEncodeUtf8(strBtnName) &
                                        "&buttonUrl=" & RcUserLib.fnGetUrlEncodeUtf8(strBtnLink)
            Dim strUri As String = BASE_URL & "TemplateUpdate.aspx?" & strQuery
            Dim strResult As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strResult.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strResult)
                If jo.SelectToken("code").ToString() = "200" Then
                    bolRet = True
                Else
                    RcReport.fnErrorReportMyself("fnKakaoTemplateUpdate",
                        New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoTemplateUpdate", ex, "")
        End Try

        Return bolRet
    End Function

    ''' <summary>
    ''' 메세지 Template 삭제
    ''' </summary>
    ''' <param name="strSenderKey">카카오 발신프로필 키</param>
    ''' <param name="strTempCode">카카오 Template 코드</param>
    Public Shared Function fnKakaoTemplateDelete(strSenderKey As String, strTempCode As String) As Boolean
        Dim bolRet As Boolean = False

        Try
            Dim strQuery As String = "senderKey=" & RcUserLib.fnGetUrlEncodeUtf8(strSenderKey) &
                                        "&templateCode=" & RcUserLib.fnGetUrlEncodeUtf8(strTempCode)
            Dim strUri As String = BASE_URL & "TemplateDelete.aspx?" & strQuery
            Dim strResult As String = RcUserLib.fnHttpWebReq(strUri, "", "GET", "UTF-8", "")
            If strResult.Length > 0 Then
                Dim jo As JObject = JObject.Parse(strResult)
                ' Same success rule as template creation: only "200" gives True, and any other
                ' code is logged and shown to the user.
                If jo.SelectToken("code").ToString() = "200" Then
                    bolRet = True
                Else
                    RcReport.fnErrorReportMyself("fnKakaoTemplateDelete",
                        New Exception(jo.SelectToken("message").ToString()), "")
                    MsgBox(jo.SelectToken("message").ToString(), vbExclamation)
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnKakaoTemplateDelete", ex, "")
        End Try

        Return bolRet
    End Function
End Class
