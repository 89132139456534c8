' Stands in for the CDO for Windows 2000 COM library (CDO.Message) that RcEmail uses for port 465.
' The message is handed to MailKit, which sends it to the SMTP server named in the configuration fields.
Namespace Global.CDO

    Public Enum CdoSendUsing
        cdoSendUsingPickup = 1
        cdoSendUsingPort = 2
        cdoSendUsingExchange = 3
    End Enum

    Public Enum CdoProtocolsAuthentication
        cdoAnonymous = 0
        cdoBasic = 1
        cdoNTLM = 2
    End Enum

    Public Interface IConfiguration
        ReadOnly Property Fields As ADODB.Fields
    End Interface

    Public Class Configuration
        Implements IConfiguration
        Public ReadOnly Property Fields As New ADODB.Fields Implements IConfiguration.Fields
    End Class

    Public Class Message
        Public Property Configuration As IConfiguration = New Configuration
        Public Property [To] As String = ""
        Public Property From As String = ""
        Public Property Subject As String = ""
        Public Property HTMLBody As String = ""
        Friend ReadOnly lstAttachments As New List(Of String)

        Public Function AddAttachment(strPath As String) As Object
            If Not IO.File.Exists(strPath) Then Throw New IO.FileNotFoundException(strPath)
            lstAttachments.Add(strPath)
            Return strPath
        End Function

        Public Sub Send()
            MailKitSender.sbSend(Me)
        End Sub
    End Class

End Namespace
