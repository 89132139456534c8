Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Toast for a call on the caller-ID line or a member registered from the app (frmMainMdi
''' sbViewMemberAlert): who it is, their program, and the flags the caller worked out.
''' </summary>
Public Class frmMemberAlertNew
    ''' <summary>
    ''' A value of 0 marks a number with no registered member. Load and btnMemberInfo_Click both
    ''' branch on whether this is greater than 0.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' A value of 0 hides btnCallModify, because Load sets its visibility from intCallKey &gt; 0.
    ''' </summary>
    Private intCallKey As Integer = 0
    Private strPhoneNumber As String = ""
    ''' <summary>
    ''' These flags come from the caller and are shown only as bracketed tags under the member
    ''' lines.
    ''' </summary>
    Private blnReceiveTF, blnBirthTF, blnNewTF, blnEndTF As Boolean
    Private strLimitDate As String = ""
    ''' <summary>
    ''' Its Tick is handled by btnCancel_Click, so the alert closes itself when the interval
    ''' elapses.
    ''' </summary>
    Private WithEvents tmrClose As New Timer

    Public Sub New(MemberKey As Integer, CallKey As Integer, PhoneNumber As String, ReceiveTF As Boolean, BirthTF As Boolean, NewTF As Boolean, EndTF As Boolean, LimitDate As String)
        InitializeComponent()
        intMemberKey = MemberKey : intCallKey = CallKey : strPhoneNumber = PhoneNumber
        blnReceiveTF = ReceiveTF : blnBirthTF = BirthTF : blnNewTF = NewTF : blnEndTF = EndTF
        strLimitDate = LimitDate
    End Sub

    Private Sub frmMemberAlertNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A registration notice has no phone number; a call is incoming or outgoing.
        If strPhoneNumber.Length = 0 And blnNewTF Then
            lblTitle.Text = " 신규 회원 등록"
            If My.Settings.CONFIG_MEMREG_NOTIFY_ALARM_TF Then System.Media.SystemSounds.Asterisk.Play()
        Else
            lblTitle.Text = IIf(blnReceiveTF, " 수신 전화  ", " 발신 전화  ") & RcUserLib.fnFormatPhoneNumber(strPhoneNumber)
        End If

        ' Tags are added in a fixed order, each followed by a space. For example, NewTF and EndTF
        ' true with no limit date give "[신규] [만기] ".
        Dim strFlags As String = ""
        If blnNewTF Then strFlags &= "[신규] "
        If blnBirthTF Then strFlags &= "[생일] "
        If blnEndTF Then strFlags &= "[만기] "
        ' The limit date is shown whenever one is passed, whether or not EndTF is set.
        If strLimitDate.Length > 0 Then strFlags &= "[만기일 " & strLimitDate & "] "

        If intMemberKey > 0 Then
            ' fnGetMemberAlertInfo also fills txtMessage with the member memo. The flags go on the
            ' line after the member lines.
            lblInfo.Text = fnGetMemberAlertInfo(intMemberKey, txtMessage) & vbCrLf & strFlags
        Else
            lblInfo.Text = "등록되지 않은 번호입니다." & vbCrLf & strFlags
            ' With intMemberKey at 0, a click on this button takes the fnMemberAdd branch.
            btnMemberInfo.Text = "회원 등록"
        End If
        btnCallModify.Visible = intCallKey > 0
        ' The setting is in seconds, so 5 gives 5000 ms. With 0 or less the timer never starts and
        ' the alert stays until it is closed by hand.
        If My.Settings.CONFIG_CID_ALERT_TIME > 0 Then tmrClose.Interval = My.Settings.CONFIG_CID_ALERT_TIME * 1000 : tmrClose.Start()
        ' The timer is created here rather than in the designer's components, so it is disposed
        ' together with the form through this handler.
        AddHandler Disposed, Sub() tmrClose.Dispose()
    End Sub

    ''' <summary>
    ''' The member lines every alert shows (name, status, group, mobile, current program), from
    ''' CS_MEMBER_SELECT_DETAIL and CS_MEMBER_SELECT_SUMMARY; the member memo goes into txtMemo.
    ''' </summary>
    Friend Shared Function fnGetMemberAlertInfo(intMemberKey As Integer, txtMemo As TextBox) As String
        Dim strInfo As String = ""
        Try
            Dim dtInfo As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                                                 New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                 New SqlParameter("@MemberKey", intMemberKey))
            ' Each row reassigns strInfo, so the last detail row wins. With no rows, strInfo stays
            ' empty and the memo box is left unchanged.
            For Each r As DataRow In dtInfo.Rows
                strInfo = r("MemberName").ToString & " (" & r("MemberNo").ToString & ")  " & r("MemberStatus").ToString & "  " & r("GroupName").ToString & vbCrLf &
                          "휴대폰 " & RcUserLib.fnFormatPhoneNumber(r("Mobile").ToString) & vbCrLf
                ' A bare LF becomes CRLF. An existing CRLF first turns into CR+CRLF, which the
                ' second Replace folds back, so "a\r\nb" ends as "a\r\nb".
                txtMemo.Text = r("EtcMemo").ToString.Replace(ControlChars.Lf, ControlChars.CrLf).Replace(ControlChars.Cr & ControlChars.CrLf, ControlChars.CrLf)
            Next
            dtInfo = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_SUMMARY",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey))
            ' Summary text is appended after the detail lines.
            For Each r As DataRow In dtInfo.Rows
                If r("ProgramName").ToString.Length = 0 Then
                    strInfo &= "프로그램 없음"
                ElseIf CBool(r("UnlimitTF")) OrElse CInt(r("RemainCount")) < 0 Then
                    strInfo &= r("ProgramName").ToString & "  ~" & r("EndDate").ToString
                Else
                    strInfo &= r("ProgramName").ToString & "  ~" & r("EndDate").ToString & " (" & r("RemainCount").ToString & "회 남음)"
                End If
                ' Commas are stripped only for the test, so "12,000" gives 12000 and is shown as
                ' "12,000". An empty value gives Val 0 and adds no line.
                If Val(r("Uncollect").ToString.Replace(",", "")) > 0 Then strInfo &= vbCrLf & "미수금 " & r("Uncollect").ToString
            Next
        Catch ex As Exception
            ' On any failure, such as a conversion error, the text built so far is still returned.
            FUNC_COMMON.fnErrorReport("frmMemberAlertNew", ex)
        End Try
        Return strInfo
    End Function

    Private Sub btnMemberInfo_Click(sender As Object, e As EventArgs) Handles btnMemberInfo.Click
        If intMemberKey > 0 Then
            ' The member popup is owned by the alert's owner, not by the alert itself.
            FUNC_MEMBER.fnMemberPopup(Me.Owner, intMemberKey)
        ElseIf FUNC_MEMBER.fnMemberAdd(strPhoneNumber) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCallModify_Click(sender As Object, e As EventArgs) Handles btnCallModify.Click
        ' Opens a modal edit for this call. The button is visible only when intCallKey > 0.
        Call New frmMemberCallModify(intMemberKey, intCallKey).ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves both the Cancel click and the auto-close timer tick.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, tmrClose.Tick
        Me.Close()
        ' Mono drops Close while another modal form is active, as the main window is (Main.vb shows it
        ' with ShowDialog). The alert's own window then ends here.
        If Not IsDisposed AndAlso ActiveForm Is Owner Then Dispose()
    End Sub
End Class
