''' <summary>
''' Dialog that adds or edits a rest (checked) or extension (unchecked) for one of a member's
''' in-progress programs. On load it fills the member fields, then the program combo, then, only
''' when a delay key was passed, the stored delay; this order matters because restoring the program
''' selection needs the combo already filled. The radio button chooses whether dates or a day count
''' are editable, the two date pickers keep each other ordered and recompute the inclusive day
''' count, and the combo's selection keeps intMemberProgramKey current. OK validates, saves insert
''' and edit through one procedure, logs the work, may push a notification for new records, and
''' closes with OK.
''' </summary>
Public Class frmMemberProgramDelayAdd
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' Zero means a new delay; a positive key means editing that record, which triggers
    ''' update_delay on load and is sent to the save procedure.
    ''' </summary>
    Dim intDelayKey As Integer = 0
    ''' <summary>
    ''' Set only by the combo selection handler; zero means the placeholder is selected, which btnOk
    ''' refuses to save.
    ''' </summary>
    Dim intMemberProgramKey As Integer = 0

    Public Sub New(MemberKey As Integer, Optional DelayKey As Integer = 0)
        InitializeComponent()
        intMemberKey = MemberKey
        intDelayKey = DelayKey
    End Sub
    Private Sub frmMemberProgramDelayAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the end date raises dtpEndDate_ValueChanged, so the day count is recomputed from
        ' whatever the start picker holds.
        dtpDelayEndDate.Value = Now.AddDays(1)
        update_member()
        update_product()
        If intDelayKey > 0 Then
            update_delay()
        End If
    End Sub
    Private Sub update_member()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey))
            ' If several rows come back, each overwrites the text boxes and the last row wins.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtMemberNo.Text = dr("MemberNo").ToString
                    txtMemberName.Text = dr("MemberName").ToString
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub update_product()
        Try
            Cursor = Cursors.WaitCursor
            ' Only programs whose status is "진행" (in progress) are offered.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                            New SqlClient.SqlParameter("@ProductStatus", "진행"))
            cboMemberProgram.BeginUpdate()
            cboMemberProgram.Items.Clear()
            ' Placeholder at index 0 with value 0, so the default selection leaves
            ' intMemberProgramKey at 0 until the user picks a program.
            cboMemberProgram.Items.Add(New RiverControl.RcCode("프로그램 선택", 0))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    cboMemberProgram.Items.Add(New RiverControl.RcCode(dr("ProductName").ToString, CInt(dr("ProgramKey"))))
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex, "CS_USER_PRODUCT_SELECT")
        Finally
            cboMemberProgram.EndUpdate()
            ' Runs even after a failure; the combo is disabled only when not even the placeholder
            ' was added, and otherwise selecting index 0 raises SelectedIndexChanged and resets
            ' the key to 0.
            If cboMemberProgram.Items.Count = 0 Then
                cboMemberProgram.Enabled = False
            ElseIf cboMemberProgram.Items.Count > 0 Then
                cboMemberProgram.Enabled = True
                cboMemberProgram.SelectedIndex = 0
            End If

            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub update_delay()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_DELAY_SELECT",
                                           New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                           New SqlClient.SqlParameter("@DelayKey", intDelayKey),
                                           New SqlClient.SqlParameter("@MemberKey", intMemberKey))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' If this changes the selection, the SelectedIndexChanged handler updates
                    ' intMemberProgramKey, so saving an edit sends the stored program.
                    RiverControl.RcCode.fnSetComboValue(cboMemberProgram, dr("ProgramKey"), "")
                    ' Changing Checked runs rsDelayDiv_CheckedChanged and the date assignments run
                    ' the picker handlers; the stored day count is assigned after the dates so it
                    ' overwrites their recomputed value.
                    rsDelayDiv.Checked = dr("DelayDiv")
                    txtDelayName.Text = dr("DelayName").ToString
                    dtpDelayStartDate.Value = CDate(dr("DelayStartDate"))
                    dtpDelayEndDate.Value = CDate(dr("DelayEndDate"))
                    nudDelayDays.Value = CDec(dr("DelayDays"))
                    txtEtcMemo.Text = dr("EtcMemo")

                    ' The locks come after all assignments so the handlers fired above cannot
                    ' re-enable these controls; in edit mode only the reason and memo stay
                    ' editable.
                    cboMemberProgram.Enabled = False
                    rsDelayDiv.Enabled = False
                    dtpDelayStartDate.Enabled = False
                    dtpDelayEndDate.Enabled = False
                    nudDelayDays.Enabled = False
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex, "CS_MEMBER_PROGRAM_DELAY_SELECT")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The word "휴식" (rest) or "연장" (extension) is reused in every message and log entry below.
        Dim strMsg As String = "휴식"
        If rsDelayDiv.Checked = False Then
            strMsg = "연장"
        End If
        ' Checks run in order, so a missing program is reported before a missing reason; nothing
        ' is saved until both pass.
        If intMemberProgramKey = 0 Then
            FUNC_MSGBOX.ShowMsg(strMsg + " 대상 프로그램을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        ElseIf txtDelayName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg(strMsg + " 사유를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtDelayName.Focus()
        Else
            Try
                Cursor = Cursors.WaitCursor
                ' Captured before saving for the log and push text.
                Dim strProgram As String = cboMemberProgram.Text
                ' One procedure serves insert and update, told apart by @DelayKey being 0 or an
                ' existing key; dates and day count are both sent whichever ones were editable.
                DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_DELAY_INSERT",
                                           New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                           New SqlClient.SqlParameter("@DelayKey", intDelayKey),
                                           New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                           New SqlClient.SqlParameter("@ProgramKey", intMemberProgramKey),
                                           New SqlClient.SqlParameter("@DelayDiv", rsDelayDiv.Checked),
                                           New SqlClient.SqlParameter("@DelayName", txtDelayName.Text),
                                           New SqlClient.SqlParameter("@DelayStartDate", dtpDelayStartDate.Value),
                                           New SqlClient.SqlParameter("@DelayEndDate", dtpDelayEndDate.Value),
                                           New SqlClient.SqlParameter("@DelayDays", nudDelayDays.Value),
                                           New SqlClient.SqlParameter("@EtcMemo", txtEtcMemo.Text))


                If intDelayKey = 0 Then
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, strMsg + " 등록(" + strProgram + ")", intMemberKey)
                    FUNC_MSGBOX.ShowMsg(strMsg + " 등록이 완료되었습니다.", MsgBoxStyle.Information)

                    ' Pushes are skipped in test mode and for edits.
                    If VARS.VARS_LOGIN_TEST_MODE_TF = False Then
                        Dim strSendMsg As String = txtMemberName.Text + "님의 " + strProgram + "의 프로그램 " + strMsg + " 등록이 완료되었습니다."
                        Dim _fcmClient As New RiverControl.rcFcm(VARS.VARS_FCM_APIKEY, VARS.VARS_FCM_SENDERID)

                        ' PUSH_DELAY_TF 1 notifies the admin device, 2 the user device, 3 both; a
                        ' device is used only if its registration id is non-empty.
                        If (VARS.VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (VARS_AUTOSMS.PUSH_DELAY_TF = 1 Or VARS_AUTOSMS.PUSH_DELAY_TF = 3)) Then
                            _fcmClient.SendNotify(VARS.VARS_LOGIN_USER_REGID_ADMIN, "OBBETEC", strSendMsg, Nothing)
                        End If
                        ' The user device is skipped when it has the same id as the admin device,
                        ' so one device is not notified twice.
                        If (VARS.VARS_LOGIN_USER_REGID.Length > 0 And VARS.VARS_LOGIN_USER_REGID_ADMIN <> VARS.VARS_LOGIN_USER_REGID And (VARS_AUTOSMS.PUSH_DELAY_TF = 2 Or VARS_AUTOSMS.PUSH_DELAY_TF = 3)) Then
                            _fcmClient.SendNotify(VARS.VARS_LOGIN_USER_REGID, "OBBETEC", strSendMsg, Nothing)
                        End If
                    End If

                Else
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, strMsg + " 수정(" + strProgram + ")", intMemberKey)
                    FUNC_MSGBOX.ShowMsg(strMsg + " 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If

                ' Setting DialogResult closes the modal dialog; it is reached only when the save
                ' and messages raised no exception.
                DialogResult = DialogResult.OK
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Text, ex)
            Finally
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub cboMemberProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberProgram.SelectedIndexChanged
        intMemberProgramKey = CInt(RiverControl.RcCode.fnGetComboValue(cboMemberProgram))
    End Sub
    Private Sub rsDelayDiv_CheckedChanged() Handles rsDelayDiv.CheckedChanged
        ' Rest mode derives the day count from the date range; extension mode disables the dates
        ' and takes the day count typed directly.
        If rsDelayDiv.Checked Then
            dtpDelayStartDate.Enabled = True
            dtpDelayEndDate.Enabled = True
            nudDelayDays.Enabled = False
        Else
            dtpDelayStartDate.Enabled = False
            dtpDelayEndDate.Enabled = False
            nudDelayDays.Enabled = True
        End If
    End Sub
    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDelayStartDate.ValueChanged
        Try
            ' Keeps end strictly after start: moving start onto or past end pushes end to start
            ' plus one day, which raises the end handler as well.
            If dtpDelayStartDate.Value >= dtpDelayEndDate.Value Then
                dtpDelayEndDate.Value = dtpDelayStartDate.Value.AddDays(1)
            End If

            ' Inclusive count, e.g. start on the 1st and end on the 3rd at the same time of day
            ' gives 2 + 1 = 3 days; a value outside the spinner's range throws and is reported
            ' below.
            nudDelayDays.Value = DateDiff(DateInterval.Day, dtpDelayStartDate.Value, dtpDelayEndDate.Value) + 1
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDelayEndDate.ValueChanged
        Try
            If dtpDelayStartDate.Value >= dtpDelayEndDate.Value Then
                ' Mirror of the start handler: pulling end onto or before start moves start to one
                ' day before end.
                dtpDelayStartDate.Value = dtpDelayEndDate.Value.AddDays(-1)
            End If

            nudDelayDays.Value = DateDiff(DateInterval.Day, dtpDelayStartDate.Value, dtpDelayEndDate.Value) + 1
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
End Class
