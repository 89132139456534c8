Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Toast for a text message received on the caller-ID line (frmMainMdi sbViewSmsAlert); the message
''' is the call row's memo (FUNC_CID.fnPhoneInsertSms).
''' </summary>
Public Class frmMemberAlertSms
    Private intCallKey As Integer = 0
    ''' <summary>
    ''' This key is filled from the call row in Load. It stays 0 when no row comes back or when the
    ''' number belongs to no member.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private strPhoneNumber As String = ""
    ''' <summary>
    ''' Its Tick is handled by btnCancel_Click, so the alert closes itself after the configured
    ''' time.
    ''' </summary>
    Private WithEvents tmrClose As New Timer

    Public Sub New(CallKey As Integer, PhoneNumber As String)
        InitializeComponent()
        intCallKey = CallKey
        strPhoneNumber = PhoneNumber
    End Sub

    Private Sub frmMemberAlertSms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitle.Text = " 문자 수신  " & RcUserLib.fnFormatPhoneNumber(strPhoneNumber)
        Try
            ' The call row is looked up by its key for the logged-in user and login user. Its memo
            ' holds the message text.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CALL_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlParameter("@CallKey", intCallKey))
            ' If several rows come back, the last one fills the controls. With no rows, the key
            ' stays 0 and the message box stays empty.
            For Each r As DataRow In dt.Rows
                intMemberKey = CInt(r("MemberKey"))
                txtMessage.Text = r("CallEtcMemo").ToString
                ' The member's name, or the unregistered notice when the key is 0, is followed by
                ' the row's RegDate on a second line.
                lblInfo.Text = IIf(intMemberKey > 0, r("MemberName").ToString, "등록되지 않은 번호입니다.") & vbCrLf & r("RegDate").ToString
            Next
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
        ' This runs outside the Try, so a failed query also leaves the button relabelled for
        ' registration.
        If intMemberKey = 0 Then btnMemberInfo.Text = "회원 등록"
        If My.Settings.CONFIG_CID_ALERT_TIME > 0 Then tmrClose.Interval = My.Settings.CONFIG_CID_ALERT_TIME * 1000 : tmrClose.Start()
        AddHandler Disposed, Sub() tmrClose.Dispose()
    End Sub

    Private Sub btnMemberInfo_Click(sender As Object, e As EventArgs) Handles btnMemberInfo.Click
        If intMemberKey > 0 Then
            FUNC_MEMBER.fnMemberPopup(Me.Owner, intMemberKey)
        ElseIf FUNC_MEMBER.fnMemberAdd(strPhoneNumber) Then
            ' The alert closes only when fnMemberAdd reports success.
            Me.Close()
        End If
    End Sub

    Private Sub btnCallModify_Click(sender As Object, e As EventArgs) Handles btnCallModify.Click
        Call New frmMemberCallModify(intMemberKey, intCallKey).ShowDialog()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, tmrClose.Tick
        Me.Close()
        ' Mono drops Close while another modal form is active, as the main window is (Main.vb shows it
        ' with ShowDialog). The alert's own window then ends here.
        If Not IsDisposed AndAlso ActiveForm Is Owner Then Dispose()
    End Sub
End Class
