' Part of the CDO stand-in: sends a CDO.Message through MailKit (kept apart: Imports MimeKit would shadow IO).
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports MimeKit

Namespace Global.CDO

    Friend Module MailKitSender

        Private Const CDO_CONFIG As String = "http://schemas.microsoft.com/cdo/configuration/"

        Friend Sub sbSend(msg As Message)
            Dim f As ADODB.Fields = msg.Configuration.Fields
            Dim strServer As String = CStr(f.fnGetValue(CDO_CONFIG & "smtpserver"))
            Dim intPort As Integer = CInt(If(f.fnGetValue(CDO_CONFIG & "smtpserverport"), 25))
            Dim blnSsl As Boolean = CBool(If(f.fnGetValue(CDO_CONFIG & "smtpusessl"), False))
            Dim intTimeout As Integer = CInt(If(f.fnGetValue(CDO_CONFIG & "smtpconnectiontimeout"), 30))
            Dim intAuth As Integer = CInt(If(f.fnGetValue(CDO_CONFIG & "smtpauthenticate"), 0))
            If String.IsNullOrEmpty(strServer) Then Throw New InvalidOperationException("The ""SendUsing"" configuration value is invalid.")

            Dim mime As New MimeMessage()
            mime.From.AddRange(InternetAddressList.Parse(msg.From))
            mime.To.AddRange(InternetAddressList.Parse(msg.To))
            mime.Subject = msg.Subject
            Dim body As New BodyBuilder With {.HtmlBody = msg.HTMLBody}
            For Each strPath In msg.lstAttachments
                body.Attachments.Add(strPath)
            Next
            mime.Body = body.ToMessageBody()

            Using client As New SmtpClient()
                client.Timeout = intTimeout * 1000
                client.Connect(strServer, intPort, If(blnSsl, SecureSocketOptions.SslOnConnect, SecureSocketOptions.None))
                ' Any nonzero smtpauthenticate, NTLM (2) included, logs in here with sendusername
                ' and sendpassword, whereas CDO signs in with the process's Windows credentials
                ' for NTLM.
                If intAuth <> 0 Then
                    client.Authenticate(CStr(f.fnGetValue(CDO_CONFIG & "sendusername")), CStr(f.fnGetValue(CDO_CONFIG & "sendpassword")))
                End If
                client.Send(mime)
                client.Disconnect(True)
            End Using
        End Sub

    End Module

End Namespace
