''' <summary>
''' Shows a member's exercise plan for their current coaching day and lets the operator text it to
''' the member. Load first decides whether sending is possible, then calls update_today.
''' update_today runs three stored procedures in turn: member detail for the name and mobile,
''' summary for the coaching day, and coaching rows for that day, which fill the text box.
''' btnOk_Click sends that text box content, so it relies on update_today having set the name,
''' mobile and plan first. Yes is returned after a successful send and OK on cancel, so the caller
''' can tell the two apart.
''' </summary>
Public Class frmKioskTodayHealth

    Dim intMemberKey As Integer = 0
    Dim strMemberName As String = ""
    Dim strMemberMobile As String = ""
    Dim strTodaySmsSender As String = ""

    Public Sub New(ByVal MemberKey As Integer, ByVal TodaySmsSender As String)

        ' 디자이너에서 이 호출을 필요로 합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        intMemberKey = MemberKey
        strTodaySmsSender = TodaySmsSender
        ' Set before the window exists: changing ShowInTaskbar afterwards recreates it.
        TopMost = My.Settings.CONFIG_KIOSK_TOPMOST
        ShowInTaskbar = My.Settings.CONFIG_KIOSK_TASKBAR_VIEW

    End Sub

    Private Sub frmKioskTodayHealth_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Because `Or` does not short-circuit, fnGetSmsMoney is called even when no sender is
        ' configured. The send button is hidden if either the sender is empty or the value is
        ' below 100.
        If strTodaySmsSender.Length = 0 Or fnGetSmsMoney() < 100 Then
            btnOk.Visible = False
        End If
        update_today()
    End Sub

    Private Sub update_today()
        Dim intCoachingDay As Integer

        Dim dr As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor

            'DBCONN
            dt = fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@MemberKey", intMemberKey)
                                     )
            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last row's name and mobile win. An empty mobile
                ' hides the send button, and nothing shows it again later.
                For Each dr In dt.Rows
                    strMemberName = dr("MemberName").ToString
                    strMemberMobile = dr("Mobile").ToString
                    If strMemberMobile.Length = 0 Then
                        btnOk.Visible = False
                    End If
                Next
            End If

            dt = fnGetExecProcSelect(0, "CS_MEMBER_SELECT_SUMMARY",
                                         New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                         New SqlClient.SqlParameter("@MemberKey", intMemberKey)
                                         )
            ' Reset to 0 so that a missing summary row skips the coaching query and leaves the
            ' plan text empty. Only a coaching day above zero loads steps.
            intCoachingDay = 0
            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    intCoachingDay = dr("CoachingDay")
                Next
            End If

            txtTodayHealth.Text = ""

            If intCoachingDay > 0 Then

                'DBCONN
                dt = fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT",
                                         New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                         New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                         New SqlClient.SqlParameter("@CoachDay", intCoachingDay)
                                         )
                If dt.Rows.Count > 0 Then
                    For Each dr In dt.Rows
                        ' Adds a "▼" separator between steps but never before the first. For
                        ' example, rows (1, "Walk", "") and (2, "Run", "High") give
                        ' "1단계/Walk/▼/2단계/Run - High", each part on its own line.
                        If txtTodayHealth.Text.Length > 0 Then
                            txtTodayHealth.AppendText("▼" & vbNewLine)
                        End If

                        ' An empty intensity drops the " - intensity" suffix, so the line holds
                        ' only the plan text.
                        If dr("HealthIntensity").ToString.Length = 0 Then
                            txtTodayHealth.AppendText(dr("CoachStep") & "단계" & vbNewLine & dr("HealthPlan") & vbNewLine)
                        Else
                            txtTodayHealth.AppendText(dr("CoachStep") & "단계" & vbNewLine & dr("HealthPlan") & " - " & dr("HealthIntensity") & vbNewLine)
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            ' On any failure the error is reported and the text box keeps whatever steps were
            ' appended before the exception.
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim intSmsResult As Integer
        Dim strSMS As String

        strSMS = "오늘의 운동" & vbNewLine & "-------------------" & vbNewLine & txtTodayHealth.Text

        intSmsResult = fnSmsSend(strMemberMobile, strTodaySmsSender, strSMS, intMemberKey, strMemberName, Now(), "")
        ' A result of zero or less leaves the form open, so the operator can retry or cancel.
        If intSmsResult > 0 Then
            Me.DialogResult = DialogResult.Yes
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
