''' <summary>
''' A dialog for creating or editing one user plan. A positive plan key makes Load fetch the stored
''' record through CS_USER_PLAN_SELECT; otherwise the pickers default to the seed date at the
''' current hour. OK checks the title, joins the date picker's day with the time picker's hour and
''' minute, and sends every field to CS_USER_PLAN_INSERT along with the plan key. It then logs an
''' insert or an update and closes with DialogResult.OK. The memo box shows a live byte count as it
''' is edited.
''' </summary>
Public Class frmPlanAdd
#Region "GLOBAL VARIABLES"

    ''' <summary>
    ''' Zero marks a new plan; a positive value selects the loading path in Load and the update log
    ''' and message on save.
    ''' </summary>
    Private intPlanKey As Integer = 0
    ''' <summary>
    ''' Used only when the plan key is not positive.
    ''' </summary>
    Private dtpSeedDate As Date = Now
    ''' <summary>
    ''' When this parses as a date, it replaces the loaded date and time.
    ''' </summary>
    Private strSeedDate As String = ""

#End Region


#Region "FORM PROCEDURE"

    '  Adds a new plan for the given date
    Sub New(ByVal InSeedDate As Date)
        MyBase.New()
        InitializeComponent()
        dtpSeedDate = InSeedDate
    End Sub

    '  Updates an existing plan
    Sub New(ByVal inPlanKey As Integer, Optional ByVal SeedDate As String = "")
        MyBase.New()
        InitializeComponent()
        intPlanKey = inPlanKey
        strSeedDate = SeedDate
    End Sub

    Private Sub frmPlanAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A negative key also falls to the default branch, so the pickers show the seed date.
        If intPlanKey > 0 Then
            Call UpdateList_Plan()
        Else
            'Default Date and Time
            dtpPlanDate.Value = dtpSeedDate
            ' If the form opens at 14:37, the time becomes 14:00:00 on the seed day.
            dtpPlanTime.Value = New Date(dtpSeedDate.Year, dtpSeedDate.Month, dtpSeedDate.Day, Now.Hour, 0, 0)

        End If

    End Sub

    Private Sub UpdateList_Plan()

        Try
            Me.Cursor = Cursors.WaitCursor
            'Load existing plan

            dt = DBREQ.fnGetServerReqSelect("CS_USER_PLAN_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@PlanKey", intPlanKey))
            ' If several rows come back, the last row's values stay in the controls.
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    dtpPlanDate.Value = DR("PlanDate")
                    ' The time picker gets the full stored value, but only its hour and minute are
                    ' read on save.
                    dtpPlanTime.Value = DR("PlanDate")
                    chkDayAllTF.Checked = DR("DayAllTF")
                    txtPlanTitle.Text = DR("PlanTitle").ToString
                    ' Bare line feeds become CR LF so that stored line breaks show up in the
                    ' multi-line TextBox.
                    txtPlanMemo.Text = DR("PlanMemo").ToString.Replace(Chr(10), Chr(13) & Chr(10))
                    chkImportantTF.Checked = DR("ImportantTF")
                    chkCompleteTF.Checked = DR("CompleteTF")
                    chkShareTF.Checked = DR("ShareTF")
                    ' This runs after the fields load, so a valid seed string overrides the stored
                    ' date.
                    If strSeedDate.Length > 0 AndAlso IsDate(strSeedDate) = True Then
                        dtpPlanDate.Value = CDate(strSeedDate)
                        dtpPlanTime.Value = CDate(strSeedDate)
                    End If
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Function fnFormValidCheck() As Boolean

        ' Controls are disabled before the check, so the caller must re-enable them; btnOk_Click
        ' does this on both failure and completion.
        Me.pnlMain.Enabled = False
        Me.btnOk.Enabled = False
        Me.btnCancel.Enabled = False
        ' Only an empty title is rejected; a title of spaces passes.
        If txtPlanTitle.Text.Length = 0 Then
            Call ShowMsg("일정 제목을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtPlanTitle.Focus()
            fnFormValidCheck = False
        Else
            fnFormValidCheck = True
        End If

    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        If fnFormValidCheck() = False Then
            Me.pnlMain.Enabled = True
            Me.btnOk.Enabled = True
            Me.btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor


            ' Seconds are dropped: a picked day with a time of 09:45:30 is saved as that day at
            ' 09:45:00.
            Dim tmpDate As Date = New Date(dtpPlanDate.Value.Year, dtpPlanDate.Value.Month, dtpPlanDate.Value.Day, dtpPlanTime.Value.Hour, dtpPlanTime.Value.Minute, 0)


            ' One procedure serves both insert and update, told apart by the plan key. The scalar
            ' result is not read.
            DBREQ.fnGetServerReqScalar("CS_USER_PLAN_INSERT",
                                       New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                       New SqlClient.SqlParameter("@PlanKey", intPlanKey),
                                       New SqlClient.SqlParameter("@LoginKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                       New SqlClient.SqlParameter("@PlanDate", tmpDate),
                                       New SqlClient.SqlParameter("@DayAllTF", chkDayAllTF.Checked),
                                       New SqlClient.SqlParameter("@PlanTitle", txtPlanTitle.Text),
                                       New SqlClient.SqlParameter("@PlanMemo", txtPlanMemo.Text),
                                       New SqlClient.SqlParameter("@ImportantTF", chkImportantTF.Checked),
                                       New SqlClient.SqlParameter("@CompleteTF", chkCompleteTF.Checked),
                                       New SqlClient.SqlParameter("@ShareTF", chkShareTF.Checked))
            If intPlanKey = 0 Then
                Call fnAddWorking(WORK_INSERT, "일정 등록", 0)
                Call ShowMsg("일정 등록이 완료되었습니다.", MsgBoxStyle.Information)
            Else
                Call fnAddWorking(WORK_UPDATE, "일정 수정", 0)
                Call ShowMsg("일정 수정이 완료되었습니다.", MsgBoxStyle.Information)
            End If

            ' This is set only on success, so after an error the dialog stays open.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.pnlMain.Enabled = True
            Me.btnOk.Enabled = True
            Me.btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub txtPlanMemo_TextChanged(sender As Object, e As EventArgs) Handles txtPlanMemo.TextChanged

        Call sbContentsLengthCal()

    End Sub

    Private Sub sbContentsLengthCal()
        Try
            Dim intbyteLen As Integer
            'byte형 길이 계산
            intbyteLen = System.Text.Encoding.Default.GetByteCount(txtPlanMemo.Text)
            'byte형 길이 출력
            txtPlanTextLength.Text = RiverControl.RcUserLib.fnFormatComma(intbyteLen) & " / 2,000Bytes"
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub chkDayAllTF_CheckedChanged() Handles chkDayAllTF.CheckedChanged

        ' An all-day plan locks the time picker, but its value is still merged into the saved
        ' date.
        Me.dtpPlanTime.Enabled = Not Me.chkDayAllTF.Checked

    End Sub
#End Region
End Class
