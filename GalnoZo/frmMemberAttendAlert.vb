''' <summary>
''' Toast for a member who checked in from the app or kiosk (ATTEND notification, shown when
''' CONFIG_ATTEND_NOTIFY_TF is on; the sound follows CONFIG_ATTEND_NOTIFY_ALARM_TF).
''' </summary>
Public Class frmMemberAttendAlert
    Private intMemberKey As Integer = 0

    Public Sub New(MemberKey As Integer)
        InitializeComponent()
        intMemberKey = MemberKey
    End Sub

    Private Sub frmMemberAttendAlert_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitle.Text = " 출석 " & Format(Now, "HH:mm")
        lblInfo.Text = frmMemberAlertNew.fnGetMemberAlertInfo(intMemberKey, txtMessage)
        If My.Settings.CONFIG_ATTEND_NOTIFY_ALARM_TF Then System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub btnMemberInfo_Click(sender As Object, e As EventArgs) Handles btnMemberInfo.Click
        FUNC_MEMBER.fnMemberPopup(Me.Owner, intMemberKey)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
