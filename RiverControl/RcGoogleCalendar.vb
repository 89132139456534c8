Imports System.Data.SqlClient
Imports RiverControl.RcDbReq

''' <summary>
''' GoogleCalendar
''' </summary>
Public NotInheritable Class RcGoogleCalendar
    Private Const strFuncName As String = "RcGoogleCalendar"

    ''' <summary>
    ''' The body is empty, so calling this does nothing.
    ''' </summary>
    Public Shared Sub fnGetCalendar()

    End Sub
End Class
