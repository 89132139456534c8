' Lets a host pick the member this control shows, refreshing its summary and detail views, and
' reads back the name and mobile text currently on screen.
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Panel21 As Panel
    Public WithEvents Panel19 As Panel

    Public Sub fnSetMemberKey(ByVal MemberKey As Integer)
        Me.intMemberKey = MemberKey
        ' Cleared before both refreshes so that no data key from the previously selected member
        ' carries over.
        Me.intMemberDataKey = 0
        Call Me.update_info()
        Call Me.update_info_detail()
    End Sub

    Public Function fnGetMemberName() As String
        Return Me.txtMemberName.Text
    End Function

    Public Function fnGetMemberMobile() As String
        Return Me.txtMobile1.Text
    End Function
End Class
