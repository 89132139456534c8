''' <summary>
''' Lets the user add a coaching entry for one coaching division, or edit an existing one, by
''' choosing a day while the step number is filled in automatically. On load, the day list runs from
''' 1 to the highest recorded day plus one. Selecting the last day fires the selection-change
''' handler, which asks the database for that day's highest step and proposes the next one. In edit
''' mode the stored entry is then loaded, which locks the day and restores the entry's own step. The
''' OK button saves through one procedure for both modes and sets DialogResult to OK on success.
''' </summary>
Public Class frmConfigCoachTempAdd
    ''' <summary>
    ''' Division key sent with every procedure call; either constructor sets it.
    ''' </summary>
    Dim intCoachDivKey As Integer = 0
    ''' <summary>
    ''' Zero means a new entry. A positive key makes Load fetch that stored entry and makes
    ''' btnOk_Click log and report an update.
    ''' </summary>
    Dim intCoachTempKey As Integer = 0
    ''' <summary>
    ''' Step number saved on OK. update_step proposes it, and it is restored from the stored entry
    ''' when editing.
    ''' </summary>
    Dim intCoachStep As Integer = 1
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    Sub New(CoachDivKey As Integer)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        intCoachDivKey = CoachDivKey
    End Sub

    ''' <summary>
    ''' Edit-mode constructor; the first argument is kept as the division key used by every query.
    ''' </summary>
    Sub New(MemberKey As Integer, CoachTempKey As Integer)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        intCoachDivKey = MemberKey
        intCoachTempKey = CoachTempKey
    End Sub

    Private Sub frmConfigCoachTempAdd_Load(sender As Object, e As EventArgs) Handles Me.Load

        '------------------------------------------------------------------------------------

        Call update_day()

        '------------------------------------------------------------------------------------
        '20181225 수정
        If Me.intCoachTempKey > 0 Then Call update_coaching()
        '------------------------------------------------------------------------------------

        FORM_LOAD_COMPLETE_TF = True

        '------------------------------------------------------------------------------------

    End Sub

    Private Sub update_day()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHTEMP_SELECT_MAXDAY", New SqlClient.SqlParameter() _
                                            {New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                             New SqlClient.SqlParameter("@CoachDivKey", intCoachDivKey)})

            With cboCoachDay
                .BeginUpdate()
                .Items.Clear()

                ' Starts at 1, so with no prior rows the list still offers day 1. With a returned
                ' CoachDay of 3, this becomes 4 and the list shows days 1 to 4. If several rows
                ' come back, the last one wins.
                Dim intMaxCoachDay As Integer = 1

                ''20190414 최근단계에서 다음단계로 확대 변경
                If dt.Rows.Count > 0 Then
                    For Each row As DataRow In dt.Rows
                        intMaxCoachDay = CType(row("CoachDay"), Integer) + 1
                        txtCoachDivTitle.Text = row("CoachDivTitle").ToString
                    Next
                End If

                For i As Integer = 1 To intMaxCoachDay
                    .Items.Add(i.ToString & "일차")
                Next
            End With

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            With cboCoachDay
                .EndUpdate()
                ' Selecting the last, newest day raises SelectedIndexChanged, so update_step runs
                ' here and proposes a step before any edit data is loaded.
                If .Items.Count > 0 Then .SelectedIndex = .Items.Count - 1
            End With

            Cursor = Cursors.Default
        End Try
    End Sub


    ''20190414 최근단계에서 다음단계로 확대 변경
    Private Sub update_step()
        Try
            Cursor = Cursors.WaitCursor

            ' The day number is the zero-based combo index plus one, so index 3 asks for day 4.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHTEMP_SELECT_MAXSTEP", New SqlClient.SqlParameter() _
                                            {New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                             New SqlClient.SqlParameter("@CoachDivKey", intCoachDivKey),
                                             New SqlClient.SqlParameter("@CoachDay", cboCoachDay.SelectedIndex + 1)})

            ' With no rows, the chosen day starts at step 1.
            intCoachStep = 1
            txtCoachStep.Text = "1단계"
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' The next step is the highest stored step plus one: a returned step of 2
                    ' gives step 3 and the text "3단계". If several rows return, the last one wins.
                    intCoachStep = CType(row("CoachStep"), Integer) + 1
                    txtCoachStep.Text = (CType(row("CoachStep"), Integer) + 1).ToString & "단계"
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            With cboCoachDay
                .EndUpdate()

            End With

            Cursor = Cursors.Default
        End Try
    End Sub
    ''20190429 / 코칭 temp 수정
    Private Sub update_coaching()
        Try
            Cursor = Cursors.WaitCursor

            ' Loads the entry named by intCoachTempKey; with no rows, the fields keep the values
            ' proposed by update_day and update_step.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHTEMP_SELECT", New SqlClient.SqlParameter() _
                                            {New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                             New SqlClient.SqlParameter("@CoachDivKey", intCoachDivKey),
                                             New SqlClient.SqlParameter("@CoachTempKey", intCoachTempKey)})
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txtCoachDivTitle.Text = row("CoachDivTitle").ToString
                    cboCoachDay.Enabled = False
                    ' Setting the index fires update_step, which overwrites intCoachStep with the
                    ' next free step, so the following line must stay after this one for the
                    ' stored step to win. A stored day of 2 selects index 1, while a day beyond
                    ' the list length throws and goes to the Catch.
                    cboCoachDay.SelectedIndex = CType(row("CoachDay"), Integer) - 1
                    intCoachStep = CType(row("CoachStep"), Integer)
                    txtCoachStep.Text = row("CoachStep") & "단계"
                    txtHealthPlan.Text = row("HealthPlan").ToString
                    txtHealthIntensity.Text = row("HealthIntensity").ToString
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '------------------------------------------------------------------------------------
        '입력 오류

        If txtHealthPlan.Text.Length = 0 Then
            ' An empty plan blocks saving, while the intensity text may be empty.
            Call FUNC_MSGBOX.ShowMsg("운동 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtHealthPlan.Focus()
            Exit Sub
        End If

        '------------------------------------------------------------------------------------
        Try
            Cursor = Cursors.WaitCursor

            '------------------------------------------------------------------------------------
            '코칭 템프저장
            Dim intCoachTempNewKey As Integer

            ' One procedure serves both modes: intCoachTempKey 0 asks for a new entry, and a
            ' positive key names the entry to change. Only a positive returned key counts as
            ' success.
            intCoachTempNewKey = DBCONN.fnGetExecProcScalar(0, "CS_USER_COACHTEMP_INSERT", New SqlClient.SqlParameter() _
                                                    {New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                     New SqlClient.SqlParameter("@CoachTempKey", intCoachTempKey),
                                                     New SqlClient.SqlParameter("@CoachdivKey", intCoachDivKey),
                                                     New SqlClient.SqlParameter("@CoachDay", cboCoachDay.SelectedIndex + 1),
                                                     New SqlClient.SqlParameter("@CoachStep", intCoachStep),
                                                     New SqlClient.SqlParameter("@HealthPlan", txtHealthPlan.Text),
                                                     New SqlClient.SqlParameter("@HealthIntensity", txtHealthIntensity.Text)})

            '------------------------------------------------------------------------------------
            '결과 처리
            If intCoachTempNewKey > 0 Then
                ' The mode chooses the log type and message, but both branches log against the
                ' division key rather than the entry key.
                If intCoachTempKey = 0 Then
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "코칭 등록", intCoachDivKey)
                    Call FUNC_MSGBOX.ShowMsg("코칭 등록이 완료되었습니다.", MsgBoxStyle.Information)
                Else
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "코칭 수정", intCoachDivKey)
                    Call FUNC_MSGBOX.ShowMsg("코칭 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If

                ' On a form shown with ShowDialog this closes it and returns OK to the caller; on
                ' failure the dialog stays open.
                Me.DialogResult = DialogResult.OK

            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every day change, including the ones set in code by update_day and update_coaching.
    ''' In edit mode the combo is disabled, so the user cannot trigger it.
    ''' </summary>
    Private Sub cboDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCoachDay.SelectedIndexChanged
        '''' ''20190414 최근단계에서 다음단계로 확대 변경
        Call update_step()
    End Sub
End Class
