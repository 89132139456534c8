''' <summary>
''' Draws one locker tile whose background image shows whether a member occupies it and whether it
''' is selected. One text box shows the locker name and number, and two others show the member name
''' and extra info. Callers set the locker with fnSetLockerName, the occupant with fnSetMemberInfo
''' and the highlight with fnSetSelectTF, then read the keys back through the getters. A click
''' anywhere on the tile raises LockerSelected.
''' </summary>
Public Class ucLockerItem

    ''' <summary>
    ''' The argument is the locker key and number joined by an underscore, not the name: key 15 and
    ''' number 3 give "15_3".
    ''' </summary>
    Public Event LockerSelected(LockerName As String)

    Dim blnUseTF As Boolean = False
    Dim blnSelectTF As Boolean = False

    Dim intMemberKey As Integer = 0
    Dim intMemberLockerKey As Integer = 0

    Dim intLockerKey As Integer = 0
    Dim strLockerName As String = ""
    Dim intLockerNo As Integer = 0

    Public Sub New()

        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '초기화하는 코드를 InitializeComponent()를 호출한 다음 추가하세요.
        blnUseTF = False

    End Sub

    ''' <summary>
    ''' This always sets the unselected image, so after changing occupancy a caller must call
    ''' fnSetSelectTF again to restore a highlight.
    ''' </summary>
    Public Sub fnSetUseTF(UseTF As Boolean)

        blnUseTF = UseTF

        If blnUseTF = True Then
            Me.BackgroundImage = My.Resources.locker_on
            txtMemberName.Visible = True
            txtEtcInfo.Visible = True
        Else
            Me.BackgroundImage = My.Resources.locker_off
            txtMemberName.Visible = False
            txtEtcInfo.Visible = False
        End If

    End Sub

    Public Sub fnSetSelectTF(SelTF As Boolean)

        blnSelectTF = SelTF

        If blnSelectTF = True Then
            If blnUseTF = True Then Me.BackgroundImage = My.Resources.locker_on_sel _
                Else Me.BackgroundImage = My.Resources.locker_off_sel
        Else
            If blnUseTF = True Then Me.BackgroundImage = My.Resources.locker_on _
            Else Me.BackgroundImage = My.Resources.locker_off
        End If

    End Sub


    Public Sub fnSetLockerName(LockerKey As Integer, LockerName As String, LockerNo As Integer)
        intLockerKey = LockerKey
        strLockerName = LockerName
        intLockerNo = LockerNo
        txtLockerName.Text = strLockerName & " " & intLockerNo
    End Sub

    Public Sub fnSetMemberInfo(MemberKey As Integer, MemberLockerKey As Integer, MemberName As String, EtcInfo As String)
        ' Occupancy comes only from the key: a zero or negative key marks the locker empty, and
        ' the name and info texts are still stored but hidden.
        If MemberKey > 0 Then
            Call fnSetUseTF(True)
        Else
            Call fnSetUseTF(False)
        End If

        intMemberKey = MemberKey
        intMemberLockerKey = MemberLockerKey
        txtMemberName.Text = MemberName
        txtEtcInfo.Text = EtcInfo
    End Sub

    Public Function fnGetUseTF() As Boolean
        Return blnUseTF
    End Function

    Public Function fnGetMemberKey() As Integer
        Return intMemberKey
    End Function

    Public Function fnGetMemberLockerKey() As Integer
        Return intMemberLockerKey
    End Function

    Public Function fnGetLockerKey() As Integer
        Return intLockerKey
    End Function

    Public Function fnGetLockerNo() As Integer
        Return intLockerNo
    End Function

    Private Sub ucLockerItem_Click(sender As Object, e As EventArgs) Handles Me.Click, txtMemberName.Click, txtLockerName.Click, txtEtcInfo.Click
        RaiseEvent LockerSelected(intLockerKey & "_" & intLockerNo)
    End Sub
End Class
