' Stands in for the KT caller-ID COM library (KTPCBizLib: KTOpenAPI.dll) and its ActiveX wrapper (AxKTPCBizLib).
' Login answers per the ID and password given (CidAccounts); SendCTC records the number it is asked to call;
' incoming-call, CTC, SMS, login and connect events are raised by the Raise... methods (a test's calls) and,
' while logged in, by the lines of files put in the folder CID_LINE names (CidLine): "CID result caller callee"
' (the program reads 201 ringing, 200 answered, 407/408 ended, 202-204 ended unanswered), "CTC result caller callee"
' (000 connected), "SMS caller callee message".
Namespace Global.KTPCBizLib

    Public Class KTDPhone
        Public Property Telnum As String
        Public Property Ctc As Integer
    End Class

    Public Interface IKTPCBizX
        Function LineJoin(sApiKey As String) As Integer
        Function Login(nServerType As Integer, sApiKey As String, sId As String, sPwd As String) As Integer
        Function Logout() As Integer
        Function LoginKickOut() As Integer
        Function FindPasswdEx(nServerType As Integer) As Integer
        Function SetMyInfo() As Integer
        Function GetPhoneList() As Object
        Function SendCTC(sFrom As String, sTo As String) As Integer
    End Interface

    Public Class KTPCBizX
        Implements IKTPCBizX

        Public ReadOnly Property LoginId As String = ""
        ' Numbers SendCTC was asked to call ("from>to").
        Public ReadOnly Property CalledNumbers As New List(Of String)

        Public Function LineJoin(sApiKey As String) As Integer Implements IKTPCBizX.LineJoin
            Return 200
        End Function

        Public Function Login(nServerType As Integer, sApiKey As String, sId As String, sPwd As String) As Integer Implements IKTPCBizX.Login
            If nServerType <> 1 Then Return 1001
            If _LoginId.Length > 0 Then Return 1000
            Dim nResult As Integer = CallerId.CidAccounts.fnCheck(sId, sPwd)
            If nResult = 200 Then _LoginId = sId
            Return nResult
        End Function

        Public Function Logout() As Integer Implements IKTPCBizX.Logout
            _LoginId = ""
            Return 200
        End Function

        Public Function LoginKickOut() As Integer Implements IKTPCBizX.LoginKickOut
            Return 200
        End Function

        Public Function FindPasswdEx(nServerType As Integer) As Integer Implements IKTPCBizX.FindPasswdEx
            Return 200
        End Function

        Public Function SetMyInfo() As Integer Implements IKTPCBizX.SetMyInfo
            Return 200
        End Function

        ' The logged-in line's own number, marked as the click-to-call phone.
        Public Function GetPhoneList() As Object Implements IKTPCBizX.GetPhoneList
            If _LoginId.Length = 0 Then Return Nothing
            Return New KTDPhone() {New KTDPhone With {.Telnum = CallerId.CidAccounts.Accounts(_LoginId).Number, .Ctc = 1}}
        End Function

        Public Function SendCTC(sFrom As String, sTo As String) As Integer Implements IKTPCBizX.SendCTC
            If _LoginId.Length = 0 Then Return 300
            _CalledNumbers.Add(sFrom & ">" & sTo)
            Return 200
        End Function
    End Class

End Namespace

Namespace Global.AxKTPCBizLib

    Public Class _IKTPCBizXEvents_EventLoginEvent
        Public nResult As Integer
        Public Sub New(nResult As Integer)
            Me.nResult = nResult
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventConnectEvent
        Public nResult As Integer
        Public Sub New(nResult As Integer)
            Me.nResult = nResult
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventCIDEvent
        Public sResult, sCaller, sCallee As String
        Public Sub New(sResult As String, sCaller As String, sCallee As String)
            Me.sResult = sResult : Me.sCaller = sCaller : Me.sCallee = sCallee
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventCTCEvent
        Public sResult, sCaller, sCallee As String
        Public Sub New(sResult As String, sCaller As String, sCallee As String)
            Me.sResult = sResult : Me.sCaller = sCaller : Me.sCallee = sCallee
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventSMSEvent
        Public sCaller, sCallee, sMessage As String
        Public Sub New(sCaller As String, sCallee As String, sMessage As String)
            Me.sCaller = sCaller : Me.sCallee = sCallee : Me.sMessage = sMessage
        End Sub
    End Class

    ' The hidden control the main window hosts; it wraps a KTPCBizX.
    Public Class AxKTPCBizX
        Inherits Control

        Public ReadOnly Property Ocx As New KTPCBizLib.KTPCBizX

        Public Event EventLogin(sender As Object, e As _IKTPCBizXEvents_EventLoginEvent)
        Public Event EventConnect(sender As Object, e As _IKTPCBizXEvents_EventConnectEvent)
        Public Event EventCID(sender As Object, e As _IKTPCBizXEvents_EventCIDEvent)
        Public Event EventCTC(sender As Object, e As _IKTPCBizXEvents_EventCTCEvent)
        Public Event EventSMS(sender As Object, e As _IKTPCBizXEvents_EventSMSEvent)

        ''' <summary>
        ''' AxKTPCBizX is a plain Control, not an AxHost, so Login and the other calls work before
        ''' the control is created; an aximp wrapper throws InvalidActiveXStateException then.
        ''' </summary>
        Public Sub New()
            CallerId.CidLine.Watch(Me, Function() _Ocx.LoginId.Length > 0, AddressOf sbRaiseLine)
        End Sub

        Private Sub sbRaiseLine(strName As String, strArgs As String)
            Dim a() As String = strArgs.Split(New Char() {" "c}, 3).Concat({"", ""}).ToArray()
            Select Case strName
                Case "CID" : RaiseCID(a(0), a(1), a(2))
                Case "CTC" : RaiseCTC(a(0), a(1), a(2))
                Case "SMS" : RaiseSMS(a(0), a(1), a(2))
            End Select
        End Sub

        Public Function Login(nServerType As Integer, sApiKey As String, sId As String, sPwd As String) As Integer
            Return _Ocx.Login(nServerType, sApiKey, sId, sPwd)
        End Function

        Public Function Logout() As Integer
            Return _Ocx.Logout()
        End Function

        Public Function LoginKickOut() As Integer
            Return _Ocx.LoginKickOut()
        End Function

        Public Function SetMyInfo() As Integer
            Return _Ocx.SetMyInfo()
        End Function

        Public Function GetPhoneList() As Object
            Return _Ocx.GetPhoneList()
        End Function

        Public Function SendCTC(sFrom As String, sTo As String) As Integer
            Return _Ocx.SendCTC(sFrom, sTo)
        End Function

        Public Sub RaiseLogin(nResult As Integer)
            RaiseEvent EventLogin(Me, New _IKTPCBizXEvents_EventLoginEvent(nResult))
        End Sub

        Public Sub RaiseConnect(nResult As Integer)
            RaiseEvent EventConnect(Me, New _IKTPCBizXEvents_EventConnectEvent(nResult))
        End Sub

        Public Sub RaiseCID(sResult As String, sCaller As String, sCallee As String)
            RaiseEvent EventCID(Me, New _IKTPCBizXEvents_EventCIDEvent(sResult, sCaller, sCallee))
        End Sub

        Public Sub RaiseCTC(sResult As String, sCaller As String, sCallee As String)
            RaiseEvent EventCTC(Me, New _IKTPCBizXEvents_EventCTCEvent(sResult, sCaller, sCallee))
        End Sub

        Public Sub RaiseSMS(sCaller As String, sCallee As String, sMessage As String)
            RaiseEvent EventSMS(Me, New _IKTPCBizXEvents_EventSMSEvent(sCaller, sCallee, sMessage))
        End Sub
    End Class

End Namespace
