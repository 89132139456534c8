' Stands in for the LG U+ caller-ID ActiveX control (LGUBaseOpenApi.ocx, AxLGUBASEOPENAPILib).
' LoginServer answers per the ID and password given (CidAccounts) and reports the line's own number
' ("CALLERID:...") by SendLoginResultEvent; Click2Call records the number; ring, channel and SMS events
' are raised by the Raise... methods (a test's calls) and, while logged in, by the lines of files put in the
' folder CID_LINE names (CallerId.CidLine): "RING payload", "CHANNELLIST payload", "CHANNELOUT payload",
' "SMS payload". Payloads are "NAME:VALUE|NAME:VALUE", e.g. RING CALLERID:01055550001|ISDIAL:0|INEXTEN:0212345678
' and SMS FROM:01055550001|SMSTO:0212345678|MSG:hello.
Namespace Global.AxLGUBASEOPENAPILib

    Public Class _DLGUBaseOpenApiEvents_SendLoginResultEventEvent
        Public bstrLoginResult As String
        Public Sub New(bstrLoginResult As String)
            Me.bstrLoginResult = bstrLoginResult
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendRingEventEvent
        Public bstrRingEvent As String
        Public Sub New(bstrRingEvent As String)
            Me.bstrRingEvent = bstrRingEvent
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendChannelListEventEvent
        Public bstrChannelList As String
        Public Sub New(bstrChannelList As String)
            Me.bstrChannelList = bstrChannelList
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendChannelOutEventEvent
        Public bstrChannelOut As String
        Public Sub New(bstrChannelOut As String)
            Me.bstrChannelOut = bstrChannelOut
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendSMSEventEvent
        Public bstrSMSValue As String
        Public Sub New(bstrSMSValue As String)
            Me.bstrSMSValue = bstrSMSValue
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendCmdErrorEventEvent
        Public bstrEventName, bstrMsgValue As String
        Public Sub New(bstrEventName As String, bstrMsgValue As String)
            Me.bstrEventName = bstrEventName : Me.bstrMsgValue = bstrMsgValue
        End Sub
    End Class

    Public Class _DLGUBaseOpenApiEvents_SendCommandResultEventEvent
        Public bstrCommandResult As String
        Public Sub New(bstrCommandResult As String)
            Me.bstrCommandResult = bstrCommandResult
        End Sub
    End Class

    ''' <summary>
    ''' Inherits Control, not AxHost, so its methods answer before the control is created; an aximp
    ''' wrapper throws InvalidActiveXStateException when called then.
    ''' </summary>
    Public Class AxLGUBaseOpenApi
        Inherits Control

        Public ReadOnly Property LoginId As String = ""
        ' Numbers Click2Call was asked to call.
        Public ReadOnly Property CalledNumbers As New List(Of String)

        Public Event SendLoginResultEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendLoginResultEventEvent)
        Public Event SendRingEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendRingEventEvent)
        Public Event SendChannelListEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendChannelListEventEvent)
        Public Event SendChannelOutEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendChannelOutEventEvent)
        Public Event SendSMSEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendSMSEventEvent)
        Public Event SendCmdErrorEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendCmdErrorEventEvent)
        Public Event SendCommandResultEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendCommandResultEventEvent)

        Public Sub New()
            CallerId.CidLine.Watch(Me, Function() _LoginId.Length > 0, AddressOf sbRaiseLine)
        End Sub

        Private Sub sbRaiseLine(strName As String, strArgs As String)
            Select Case strName
                Case "RING" : RaiseRing(strArgs)
                Case "CHANNELLIST" : RaiseChannelList(strArgs)
                Case "CHANNELOUT" : RaiseChannelOut(strArgs)
                Case "SMS" : RaiseSMS(strArgs)
            End Select
        End Sub

        Public Function LoginServer(strId As String, strPwd As String, strOption As String) As Boolean
            If CallerId.CidAccounts.fnCheck(strId, strPwd) <> 200 Then Return False
            _LoginId = strId
            RaiseEvent SendLoginResultEvent(Me, New _DLGUBaseOpenApiEvents_SendLoginResultEventEvent("RESULT:OK|CALLERID:" & CallerId.CidAccounts.Accounts(strId).Number))
            Return True
        End Function

        Public Sub Click2Call(strNumber As String, strOption1 As String, strOption2 As String)
            If _LoginId.Length = 0 Then
                RaiseEvent SendCmdErrorEvent(Me, New _DLGUBaseOpenApiEvents_SendCmdErrorEventEvent("Click2Call", "NOT LOGIN"))
                Return
            End If
            _CalledNumbers.Add(strNumber)
        End Sub

        Public Sub RaiseRing(strRing As String)
            RaiseEvent SendRingEvent(Me, New _DLGUBaseOpenApiEvents_SendRingEventEvent(strRing))
        End Sub

        Public Sub RaiseChannelList(strList As String)
            RaiseEvent SendChannelListEvent(Me, New _DLGUBaseOpenApiEvents_SendChannelListEventEvent(strList))
        End Sub

        Public Sub RaiseChannelOut(strOut As String)
            RaiseEvent SendChannelOutEvent(Me, New _DLGUBaseOpenApiEvents_SendChannelOutEventEvent(strOut))
        End Sub

        Public Sub RaiseSMS(strSms As String)
            RaiseEvent SendSMSEvent(Me, New _DLGUBaseOpenApiEvents_SendSMSEventEvent(strSms))
        End Sub
    End Class

End Namespace
