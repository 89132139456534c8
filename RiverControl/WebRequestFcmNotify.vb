''' <summary>
''' Plain property classes for a push-message request: recipient ids, a time-to-live string and a
''' string data map, with a notification payload in one variant and data only in the other.
''' </summary>
Public Class WebRequestFcmNotify
    Public Property registration_ids As List(Of String)
    ''' <summary>
    ''' notification and data are created with each instance, so entries can be set directly, while
    ''' registration_ids starts as Nothing and must be assigned.
    ''' </summary>
    Public Property notification As New NotificationData
    Public Property data As New Dictionary(Of String, String)
    Public Property ttl As String
End Class
Public Class WebRequestFcmData
    Public Property registration_ids As List(Of String)
    Public Property data As New Dictionary(Of String, String)
    Public Property ttl As String
End Class
Public Class NotificationData
    Public Property body As String
    Public Property content_available As Boolean
    Public Property priority As String
    Public Property title As String
    Public Property sound As String
    Public Property timestamp As String
End Class
