''' <summary>
''' Adds a coaching entry for one member, or edits one when a coaching key is given. On load, the
''' day list is built from the member's highest stored day, and the last item, the next new day, is
''' selected. Each day selection queries that day's highest step and sets the next step number. In
''' edit mode the stored record then fills the fields and locks the day. OK saves through one stored
''' procedure for both cases, logs the work and returns DialogResult.OK.
''' </summary>
Public Class frmMemberCoachingAdd
    ' 회원번호
    Private intMemberKey As Integer = 0

    ''' <summary>
    ''' A value of 0 means a new entry. Any other value means editing that record: the load step
    ''' fetches it, and OK picks the update log and message.
    ''' </summary>
    Private intCoachingKey As Integer = 0
    ''' <summary>
    ''' The step number sent on save. It stays 1 unless a step or coaching query returns a row.
    ''' </summary>
    Private intCoachStep As Integer = 1

    ' 폼 로드 완료 여부
    Private FORM_LOAD_COMPLETE_TF As Boolean = False
    '-------------------------------------------------------
    ' 생성자
    '-------------------------------------------------------
    Public Sub New(ByVal MemberKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
    End Sub
    ''' <summary>
    ''' Used for editing an existing coaching record.
    ''' </summary>
    Public Sub New(ByVal MemberKey As Integer, ByVal CoachingKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        intMemberKey = MemberKey
        intCoachingKey = CoachingKey
    End Sub

    '-------------------------------------------------------
    ' 폼로드
    '-------------------------------------------------------
    Private Sub frmMemberCoachingAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The day list must exist before update_coaching, so the stored day can be selected by
        ' index.
        update_day()

        If intCoachingKey > 0 Then
            update_coaching()
        End If

        FORM_LOAD_COMPLETE_TF = True
    End Sub
    '-------------------------------------------------------
    ' 데이터 조회 day 업데이트 하기
    '-------------------------------------------------------
    Private Sub update_day()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The result goes into the shared dt table, which update_step and update_coaching also
            ' overwrite.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT_MAXDAY",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@MemberKey", intMemberKey)
            )

            cboCoachDay.BeginUpdate()
            cboCoachDay.Items.Clear()

            Dim maxDay As Integer = 1

            ' 데이터가 존재하면
            If dt.Rows.Count > 0 Then
                For Each data_row As DataRow In dt.Rows
                    ' Only the last row counts. For example, a CoachDay of 3 gives maxDay 4, so
                    ' the list holds 1일차 to 4일차. With no rows, only 1일차 appears.
                    maxDay = CInt(data_row("CoachDay")) + 1
                Next
            End If

            For i As Integer = 1 To maxDay
                cboCoachDay.Items.Add(i.ToString() + "일차")
            Next
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            cboCoachDay.EndUpdate()

            ' Selecting the last item fires SelectedIndexChanged, which runs update_step for that
            ' day.
            If cboCoachDay.Items.Count > 0 Then
                cboCoachDay.SelectedIndex = cboCoachDay.Items.Count - 1
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub update_step()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Item i sits at index i-1, so index+1 is the day number.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT_MAXSTEP",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                New SqlClient.SqlParameter("@CoachDay", cboCoachDay.SelectedIndex + 1)
            )

            ' 데이터가 존재하면
            If dt.Rows.Count > 0 Then
                For Each data_row As DataRow In dt.Rows
                    ' For example, a stored maximum of 2 gives step 3, shown as 3단계. With no rows,
                    ' the step and its text keep their previous values.
                    intCoachStep = CInt(data_row("CoachStep")) + 1
                    txtCoachStep.Text = (CInt(data_row("CoachStep")) + 1).ToString() + "단계"
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            cboCoachDay.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub update_coaching()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                New SqlClient.SqlParameter("@CoachingKey", intCoachingKey)
            )

            ' 데이터가 존재하면
            If dt.Rows.Count > 0 Then
                For Each data_row As DataRow In dt.Rows
                    cboCoachDay.Enabled = False
                    ' Setting the index runs update_step at once, which resets the step. Assigning
                    ' the stored step afterwards makes the saved value win. The day is locked so
                    ' an edit cannot move the entry to another day.
                    cboCoachDay.SelectedIndex = CInt(data_row("CoachDay")) - 1
                    intCoachStep = CInt(data_row("CoachStep"))
                    txtCoachStep.Text = data_row("CoachStep") & "단계"
                    txtHealthPlan.Text = data_row("HealthPlan").ToString()
                    txtHealthIntensity.Text = data_row("HealthIntensity").ToString()
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '-------------------------------------------------------
    ' 확인 버튼
    '-------------------------------------------------------
    Private Overloads Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only an empty plan is rejected; spaces alone pass.
        If txtHealthPlan.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("운동 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtHealthPlan.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' New and edited entries use the same procedure; the coaching key tells them apart.
            ' The scalar result is not used.
            DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_COACHING_INSERT",
               New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
               New SqlClient.SqlParameter("@CoachingKey", intCoachingKey),
               New SqlClient.SqlParameter("@MemberKey", intMemberKey),
               New SqlClient.SqlParameter("@CoachDay", cboCoachDay.SelectedIndex + 1),
               New SqlClient.SqlParameter("@CoachStep", intCoachStep),
               New SqlClient.SqlParameter("@HealthPlan", txtHealthPlan.Text),
               New SqlClient.SqlParameter("@HealthIntensity", txtHealthIntensity.Text)
           )

            If intCoachingKey = 0 Then
                fnAddWorking(WORK_INSERT, "코칭 등록", intMemberKey)
                FUNC_MSGBOX.ShowMsg("코칭 등록이 완료되었습니다.", MsgBoxStyle.Information)
            Else
                fnAddWorking(WORK_UPDATE, "코칭 수정", intMemberKey)
                FUNC_MSGBOX.ShowMsg("코칭 수정이 완료되었습니다.", MsgBoxStyle.Information)
            End If
            ' This closes the dialog with OK. If the save throws, the form stays open.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the step number matched to whichever day is selected.
    ''' </summary>
    Private Sub cboDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCoachDay.SelectedIndexChanged
        update_step()
    End Sub
End Class
