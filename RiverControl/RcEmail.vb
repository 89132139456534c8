' Builds HTML mail bodies and sends them over SMTP. fnSendMail sends through SmtpClient, except
' that port 465 is handed to fnSendMailCDO, which sends through the CDO library. Both return an
' empty string when nothing went wrong and a message otherwise; a missing attachment records a
' message but the mail is still sent. fnGetZalsanixMailForm wraps content in a 700px layout whose
' logo, header and footer depend on a project key and mail type, and adds an encrypted customer
' key to a 1px image and an optional unsubscribe link. fnGetMateAdverReqMailForm builds one fixed
' layout, and fnSetComboSMTPServer fills a combo box with preset servers.
Imports System.Net.Mail
Imports System.Text
Imports CDO

''' <summary>
''' All members are Shared and the class keeps no state, so calls are independent of each other.
''' </summary>
Public Class RcEmail

    'Example 1
    '(1) strPopServerURL = smtp.naver.com
    '(2) intPort = 587
    '(3) strUserID = 네이버아이디
    '(4) strUserPWD = 네이버비밀번호
    '(5) strFrom   = 네이버메일주소
    '(6) strTo     = 수신메일주소
    'Example 2
    '(1) strPopServerURL = smtp.gmail.com
    '(2) intPort = 465
    '(3) strUserID = 구글아이디
    '(4) strUserPWD = 구글비밀번호
    '(5) strFrom   = 구글메일주소
    '(6) strTo     = 수신메일주소

    Public Overloads Shared Function fnSendMail(strPopServerURL As String, intPort As Integer, strUserID As String, strUserPWD As String, strTo As String, strSender As String, strSubject As String, strBody As String, Optional strAttach As String = "", Optional strSenderName As String = "", Optional strToName As String = "", Optional strToAdd As String = "", Optional blnEnableSsl As Boolean = True) As String

        ' Stays empty on success; any text set here is what the caller receives as the outcome.
        Dim strReturn As String = ""

        Try

            ' The port alone decides the route, whatever blnEnableSsl says. Example: the 465
            ' preset from fnSetComboSMTPServer goes to CDO, while the 587 presets use SmtpClient.
            If intPort = 465 Then
                Return fnSendMailCDO(strPopServerURL, intPort, strUserID, strUserPWD, strTo, strSender, strSubject, strBody, strAttach, strSenderName, strToName, strToAdd, blnEnableSsl)
            Else

                ' The Using blocks dispose the message, and with it its attachments, and the
                ' client even when Send throws.
                Using myMessage As New MailMessage
                Dim myCred As New System.Net.NetworkCredential(strUserID, strUserPWD)
                Using mySmtp As New SmtpClient(strPopServerURL, intPort)

                With mySmtp
                    .DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
                    .EnableSsl = blnEnableSsl
                    ' Default credentials are turned off so that the given user id and password
                    ' are the ones used for authentication.
                    .UseDefaultCredentials = False
                    .Credentials = myCred
                End With

                With myMessage
                    ' MailAddress throws on a malformed address; the outer Catch turns that into
                    ' the returned ex.Message.
                    .From = New MailAddress(strSender, strSenderName)
                    .To.Add(New MailAddress(strTo, strToName))
                    .Subject = strSubject
                    .Body = strBody
                    .BodyEncoding = System.Text.Encoding.UTF8
                    ' The body is sent as HTML with UTF-8 for body and subject, which suits the
                    ' forms built further down.
                    .IsBodyHtml = True
                    .SubjectEncoding = System.Text.Encoding.UTF8
                End With

                If strToAdd.Length > 0 Then
                    For Each tmpToAdd As String In strToAdd.Split(";")
                        ' The extra addresses go to Bcc. An empty entry, such as one left by a
                        ' trailing ";", is skipped.
                        If tmpToAdd.Length > 0 Then myMessage.Bcc.Add(tmpToAdd)
                    Next
                End If

                ' And, unlike AndAlso, evaluates all three tests, so fnValidEmailTF runs even for
                ' an empty recipient. If any test fails, nothing is sent and only the message
                ' below is returned.
                If strSender.Length > 0 And strTo.Length > 0 And RcUserLib.fnValidEmailTF(strTo) Then

                    ' Example: "a.pdf;missing.txt" attaches a.pdf, records the missing-file
                    ' message and still sends. A file that throws while being attached ends the
                    ' call at once and nothing is sent.
                    For Each strAddFile As String In strAttach.Split(";")
                        If strAddFile.Length > 0 Then
                            Try
                                If IO.File.Exists(strAddFile) Then
                                    Dim attach As New System.Net.Mail.Attachment(strAddFile)
                                    myMessage.Attachments.Add(attach)
                                Else
                                    strReturn = "첨부 파일이 존재하지 않습니다."
                                End If
                            Catch ex As Exception
                                strReturn = "첨부 파일을 읽을 수 없습니다."
                                Return strReturn
                            End Try
                        End If
                    Next

                    ' An SMTP failure throws here; its message becomes the return value.
                    mySmtp.Send(myMessage)

                Else
                    strReturn = "이메일 주소를 확인하세요"
                End If

                End Using
                End Using

            End If

        Catch ex As Exception
            ' Any exception text, including one from MailAddress or Send, is returned to the
            ' caller instead of being reported.
            strReturn = ex.Message
        End Try

        Return strReturn

    End Function

    ''' <summary>
    ''' Used for port 465; takes the same arguments as fnSendMail and returns its result the same
    ''' way, but strToAdd is never used on this path.
    ''' </summary>
    Private Overloads Shared Function fnSendMailCDO(strPopServerURL As String, intPort As Integer, strUserID As String, strUserPWD As String, strTo As String, strSender As String, strSubject As String, strBody As String, Optional strAttach As String = "", Optional strSenderName As String = "", Optional strToName As String = "", Optional strToAdd As String = "", Optional blnEnableSsl As Boolean = True) As String

        Dim strReturn As String = ""

        Try

            'SSL검사 시 포트 업데이트 내역없음.
            'CDO 네이버 SMTP 사용 시 포트 업데이트 내역없음
            If strSenderName.Length = 0 Then strSenderName = strSender
            ' Empty display names fall back to the address itself, giving headers such as
            ' "a@x<a@x>".
            If strToName.Length = 0 Then strToName = strTo

            Dim cdoMsg As CDO.Message = New CDO.Message
            With cdoMsg
                'generating configuration object
                Dim bodyConfig As CDO.IConfiguration = .Configuration
                'updating configuration, filling it with required settings
                Dim bodyFields As ADODB.Fields = bodyConfig.Fields
                With bodyFields
                    ' The fields select sending over the network port to the given server and
                    ' port, the SSL flag, a 60-second connection timeout, and basic authentication
                    ' with the given user id and password.
                    .Item("http://schemas.microsoft.com/cdo/configuration/sendusing").Value = CdoSendUsing.cdoSendUsingPort
                    .Item("http://schemas.microsoft.com/cdo/configuration/smtpserver").Value = strPopServerURL
                    .Item("http://schemas.microsoft.com/cdo/configuration/smtpserverport").Value = intPort
                    .Item("http://schemas.microsoft.com/cdo/configuration/smtpusessl").Value = blnEnableSsl
                    .Item("http://schemas.microsoft.com/cdo/configuration/smtpconnectiontimeout").Value = 60
                    .Item("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate").Value = CdoProtocolsAuthentication.cdoBasic
                    .Item("http://schemas.microsoft.com/cdo/configuration/sendusername").Value = strUserID
                    .Item("http://schemas.microsoft.com/cdo/configuration/sendpassword").Value = strUserPWD
                    ' Update commits the edited fields to the configuration; without it the
                    ' settings would not reach Send.
                    .Update()
                End With

                ' Headers are written as "Name<address>" with no space or quoting, so a display
                ' name with special characters goes in unchanged.
                .To = strToName & "<" & strTo & ">"
                .From = strSenderName & "<" & strSender & ">"
                .Subject = strSubject
                .HTMLBody = strBody
            End With

            ' Same attachment rules as the SmtpClient path: a missing file records a message and
            ' sending goes on, while an exception ends the call before Send.
            For Each strAddFile As String In strAttach.Split(";")
                If strAddFile.Length > 0 Then
                    Try
                        If IO.File.Exists(strAddFile) Then
                            cdoMsg.AddAttachment(strAddFile)
                        Else
                            strReturn = "첨부 파일이 존재하지 않습니다."
                        End If
                    Catch ex As Exception
                        strReturn = "첨부 파일을 읽을 수 없습니다."
                        Return strReturn
                    End Try
                End If
            Next

            cdoMsg.Send()

        Catch ex As Exception
            strReturn = ex.Message
        End Try

        Return strReturn

    End Function

    ''' <summary>
    ''' Takes the text after the last dot, in lower case. Example: "report.PDF" gives "pdf" and so
    ''' "application/pdf"; a name with no dot is compared whole.
    ''' </summary>
    Private Shared Function fnSendMailGetContentType(strAttach As String) As String

        Dim strContentType As String = "Application/octet-stream"
        Try

            Dim strExt As String = strAttach.Split(".")(strAttach.Split(".").Length - 1).ToLower
            Select Case strExt
                Case "jpg", "jpeg"
                    strContentType = "image/jpeg"
                Case "gif"
                    strContentType = "image/gif"
                Case "xls"
                    strContentType = "application/vnd.ms-excel"
                Case "pdf"
                    strContentType = "application/pdf"
                Case "zip"
                    strContentType = "application/zip"
                Case "xml"
                    strContentType = "text/xml"
                Case Else
                    ' Every unlisted extension becomes text/plain, so the octet-stream default is
                    ' kept only when the lookup throws, for example on a Nothing name.
                    strContentType = "text/plain"
            End Select
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcEmail:fnSendMailGetContentType", ex, "")
        End Try

        Return strContentType

    End Function

    ''' <summary>
    ''' Each entry is built from a label, host name, port and help address. The first entry has an
    ''' empty host and port 0 and is selected by default. EndUpdate sits in Finally, so drawing
    ''' resumes even if adding items fails.
    ''' </summary>
    Shared Sub fnSetComboSMTPServer(cboCombo As ComboBox)

        Try
            cboCombo.BeginUpdate()

            cboCombo.Items.Clear()
            cboCombo.Items.Add(New RcCode("사용안함", "", 0, ""))
            cboCombo.Items.Add(New RcCode("네이버", "smtp.naver.com", 587, "https://help.naver.com/support/contents/contents.nhn?serviceNo=2342&categoryNo=2281"))
            cboCombo.Items.Add(New RcCode("구글 GMail", "smtp.gmail.com", 587, "https://support.google.com/mail/troubleshooter/1668960?hl=ko&rd=2#ts=1665018%2C1665142"))
            cboCombo.Items.Add(New RcCode("다음 한메일", "smtp.daum.net", 587, "http://cs.daum.net/faq/43/9234.html?faqId=24082#24083"))
            cboCombo.Items.Add(New RcCode("네이트", "smtp.mail.nate.com", 465, "http://mail3.nate.com/app/option/out_imap/"))
            cboCombo.SelectedIndex = 0

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcEmail:fnSetComboSMTPServer", ex, "")
        Finally
            cboCombo.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Passes no sub contents, project and customer key 0 and no unsubscribe line, so the default
    ''' logo and footer are used and the 1px image carries the encrypted "C=0".
    ''' </summary>
    Public Overloads Shared Function fnGetZalsanixMailForm(strContents As String, Optional strTitle As String = "", Optional intMailType As Integer = 1) As String

        Return fnGetZalsanixMailForm(strContents, "", strTitle, intMailType, 0, 0, False)

    End Function

    ''' <summary>
    ''' Title, contents and sub contents are inserted without HTML escaping, so callers must pass
    ''' ready-made HTML.
    ''' </summary>
    Public Overloads Shared Function fnGetZalsanixMailForm(strContents As String, strSubContents As String, strTitle As String, intMailType As Integer, intProjectKey As Integer, intCustomerKey As Integer, chkAdverTF As Boolean) As String

        Dim strForm As String = ""
        Try

            strForm = "<html><head><title>노스윈드 웹메일</title><style>body, table, tr, td, a { line-height:160%; font-family:""맑은 고딕""; border:0; text-decoration:none; </style></head><body style=""line-height:160%; font-family:'맑은 고딕'; border:0; text-decoration:none;""><div align=""left""><table width=""700px"" border=""0"" cellpadding=""0"" cellspacing=""0""><tr><td width=""700px"" height=""60px"" valign=""center"">"
            ' Keys 15, 30, 31, 37 and 44 each have their own logo and every other key gets the
            ' default one. The footer check differs: key 2 gets the default logo but the same
            ' footer as 15.
            If intProjectKey = 15 Then
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo_alpha.png"" border=""0"">"
            ElseIf intProjectKey = 30 Then
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo_beta.png"" border=""0"">"
            ElseIf intProjectKey = 31 Then
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo_gamma.png"" border=""0"">"
            ElseIf intProjectKey = 37 Then
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo_delta.png"" border=""0"">"
            ElseIf intProjectKey = 44 Then
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo_epsilon.png"" border=""0"">"
            Else
                strForm &= "<img src=""https://static.northwind.example:14010/service/emailform/mailmain_logo.png"" border=""0"">"
            End If
            strForm &= "</td></tr>"
            ' Type 0 adds a thin bordered row, 1 a 15px banner and 2 a 172px banner; any other
            ' value adds no header row.
            Select Case intMailType
                Case 0
                    strForm &= "<tr><td style=""padding:0px; border-left:1px solid #dedede; border-right:1px solid #dedede; border-top:1px solid #dedede;""></td></tr>"
                Case 1
                    strForm &= "<tr><td background=""https://static.northwind.example:14010/service/emailform/mailmain_top.png"" width=""700px"" height=""15px""></td></tr>"
                Case 2
                    strForm &= "<tr><td background=""https://static.northwind.example:14010/service/emailform/mailmain_top_v2.png"" width=""700px"" height=""172px""></td></tr>"
            End Select
            If strTitle.Length > 0 Then strForm &= "<tr><td style=""font-family:'맑은 고딕'; padding:20px 20px 0px 20px; border-left:1px solid #dedede; border-right:1px solid #dedede""><font size=""4""><strong>" & strTitle & "</strong></font></td></tr>"
            strForm &= "<tr><td style=""font-family:'맑은 고딕'; padding:20px; border-left:1px solid #dedede; border-right:1px solid #dedede;""><font size=""3"">" & strContents & "</font></td></tr>"
            If strSubContents.Length > 0 Then strForm &= "<tr><td style=""font-family:'맑은 고딕'; padding:20px; border-left:1px solid #dedede; border-right:1px solid #dedede; border-top:1px solid #dedede;""><font size=""2"">" & strSubContents & "</font></td></tr>"
            strForm &= "<tr><td style=""font-family:'맑은 고딕'; padding:20px; border-left:1px solid #dedede; border-right:1px solid #dedede; border-bottom:1px solid #dedede; background-color:#f8f8f8; text-align:center;"" width=""700px""><font size=""2"">"
            ' Keys 17 to 21 share one footer; a key matched by none of these branches gets the
            ' default footer.
            If intProjectKey = 2 Or intProjectKey = 15 Then
                strForm &= "ⓒ <strong>알파CRM</strong> &nbsp; <a href=""http://alpha-crm.example"" target=""_blank"">http://alpha-crm.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 30 Then
                strForm &= "ⓒ <strong>베타CRM</strong> &nbsp; <a href=""http://beta-crm.example"" target=""_blank"">http://beta-crm.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 31 Then
                strForm &= "ⓒ <strong>감마FIT</strong> &nbsp; <a href=""http://gamma-fit.example"" target=""_blank"">http://gamma-fit.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 37 Then
                strForm &= "ⓒ <strong>델타패스</strong> &nbsp; <a href=""http://delta-pass.example"" target=""_blank"">http://delta-pass.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 44 Then
                strForm &= "ⓒ <strong>엡실론디자인</strong> &nbsp; <a href=""http://epsilon-design.example"" target=""_blank"">http://epsilon-design.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 17 Or intProjectKey = 18 Or intProjectKey = 19 Or intProjectKey = 20 Or intProjectKey = 21 Then
                strForm &= "ⓒ <strong>제타ERP</strong> &nbsp; <a href=""http://zeta-erp.example"" target=""_blank"">http://zeta-erp.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            ElseIf intProjectKey = 22 Then
                strForm &= "ⓒ <strong>에타B</strong> &nbsp; <a href=""http://eta-b.example"" target=""_blank"">http://eta-b.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            Else
                strForm &= "ⓒ <strong>ZALSANIX</strong> &nbsp; <a href=""http://northwind.example"" target=""_blank"">http://northwind.example</a> &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; "
            End If
            ' The contact line is appended for every key and closes the font tag opened with the
            ' footer cell.
            strForm &= "contact@northwind.example &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; 서울시 예시구 예시로 1, 1층</font>"
            If chkAdverTF Then
                ' Only added when chkAdverTF is set. The link value is "C=" plus the customer key,
                ' encrypted with the mail key and not URL-encoded here; for customer 1234 the text
                ' encrypted is "C=1234".
                strForm &= "<br/><font size='1' color='#aaaaaa'>본 메일을 더이상 수신하고 싶지않을 경우 [<a href=""https://northwind.example/Service/Email/Deny.aspx?q=" & RcUserLib.fnGetEncryptAES("C=" & intCustomerKey, "YOUR_MAIL_AES_KEY") & """ target=""_blank"">수신 거부</a>]를 클릭하여 주세요.</font>"
            End If
            ' The 1px image is added to every form, with or without the unsubscribe line, and
            ' carries the same encrypted value as that link.
            strForm &= "</td></tr></table></div><img width=""1px"" height=""1px"" src=""http://northwind.example/Service/Email/_email_confirm.aspx?q=" & RcUserLib.fnGetEncryptAES("C=" & intCustomerKey, "YOUR_MAIL_AES_KEY") & """>" & vbNewLine & "</body></html>"

        Catch ex As Exception
            ' If building fails, the bare contents are returned without any layout, so the mail
            ' can still be sent.
            strForm = strContents
        Finally

        End Try

        Return strForm

    End Function

    ''' <summary>
    ''' Takes no project key, so the logo, banner and footer never change. Unlike the other form,
    ''' the table is centered, and the title goes in an h3 heading, also without escaping.
    ''' </summary>
    Public Shared Function fnGetMateAdverReqMailForm(strContents As String, Optional strTitle As String = "") As String

        Dim strForm As String = ""
        Try

            strForm = "<html><head><title>노스윈드 웹메일</title></head><body style=""font-family:Dotum; font-size:14px; border:0; text-decoration:none;""><div align=""center""><table width=""700px"" border=""0"" cellpadding=""0"" cellspacing=""0""><tr><td width=""700px"" height=""60px"" valign=""center""><img src=""https://static.northwind.example:14010/service/emailform/mailmain_etab.png""></td></tr><tr><td background=""https://static.northwind.example:14010/service/emailform/mailmain_ebtop.png"" width=""700px"" height=""15px""></td></tr>"
            If strTitle.Length > 0 Then strForm &= "<tr><td style=""padding:20px 20px 0px 20px; border-left:1px solid #dedede; border-right:1px solid #dedede""><h3>" & strTitle & "</h3></td></tr>"
            strForm &= "<tr><td style=""padding:20px; border-left:1px solid #dedede; border-right:1px solid #dedede"">" & strContents & "</td></tr>"
            strForm &= "<tr><td style=""padding:20px; border-left:1px solid #dedede; border-right:1px solid #dedede; border-bottom:1px solid #dedede; background-color:#f8f8f8; text-align:center;"" width=""700px"">이 메일은 에타B 견적 서비스로 발송된 메일입니다. &nbsp; <font color=""#aaaaaa"">|</font> &nbsp; <a href=""http://eta-b.example/r/"" target=""_blank"">http://eta-b.example</a></td></tr></table></div></body></html>"

        Catch ex As Exception
            ' As in the other form, a failure returns the plain contents.
            strForm = strContents
        Finally

        End Try

        Return strForm

    End Function

End Class
