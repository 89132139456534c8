' A dialog that registers a whole coaching program for one member at once, the member key being
' passed to the constructor. Choosing a coaching division stores its key and fills the list view
' with that division's template days from CS_USER_COACHTEMP_SELECT as a preview. OK checks that a
' division is chosen and asks for confirmation, since existing coachings are replaced. It then
' runs CS_MEMBER_COACHING_INSERT_ALL, logs the work and returns DialogResult.OK.
Imports System.Data.SqlClient

Public Class frmMemberCoachingAddAll


    ''' <summary>
    ''' Member the bulk registration targets; set only by the constructor.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Selected division key; 0 means none, which clears the preview.
    ''' </summary>
    Private intCoachDivKey As Integer = 0
    Sub New(ByVal MemberKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
    End Sub
    Private Sub frmMemberCoachingAddAll_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call FUNC_COMBO.fnSetAutoComboCoachDiv(Me.cboCoachDiv, "코칭 선택")
    End Sub
    Private Sub update_coach_temp()

        ' With no division there is nothing to preview, so the list is emptied and no query runs.
        If intCoachDivKey = 0 Then
            Me.lvCoachTemp.Items.Clear()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ParamValue() As SqlParameter = {
              New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@CoachDivKey", intCoachDivKey)
          }
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHTEMP_SELECT", ParamValue)

            Me.lvCoachTemp.BeginUpdate()
            Me.lvCoachTemp.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Dim lvitem As ListViewItem = Me.lvCoachTemp.Items.Add("", 0)
                    lvitem.UseItemStyleForSubItems = False
                    lvitem.Tag = New RiverControl.RcCode("", dr)
                    ' For example, CoachDay 3 and CoachStep 2 show as "3일" and "2단계".
                    lvitem.Text = dr.Item("CoachDay").ToString + "일"
                    lvitem.SubItems.Add(dr.Item("CoachStep").ToString + "단계")
                    lvitem.SubItems.Add(dr.Item("HealthPlan").ToString)
                    lvitem.SubItems.Add(dr.Item("HealthIntensity").ToString)
                Next
            End If
        Catch ex As Exception

            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.lvCoachTemp.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try


    End Sub
    Private Sub cboCoachDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCoachDiv.SelectedIndexChanged

        ' The value is only read when the combo has items.
        If Me.cboCoachDiv.Items.Count <> 0 Then
            intCoachDivKey = CInt(RiverControl.RcCode.fnGetComboValue(Me.cboCoachDiv))
            Call update_coach_temp()
        End If

    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Dim strCoachDiv As String = Convert.ToString(RiverControl.RcCode.fnGetComboValue(Me.cboCoachDiv))
        ' An empty value or "0" both count as no coaching chosen.
        If String.IsNullOrEmpty(strCoachDiv) OrElse strCoachDiv = "0" Then
            Call ShowMsg("코칭을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim msgRlt As DialogResult = Nothing
        msgRlt = ShowMsg("일괄 등록시 기존 코칭은 모두 삭제됩니다. 그래도, 코칭 정보를 모두 등록하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        Select Case msgRlt
            ' Only No aborts; any other answer goes on to the insert.
            Case Windows.Forms.DialogResult.No : Exit Sub
        End Select

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ParamValue() As SqlParameter = {
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@MemberKey", intMemberKey),
                New SqlParameter("@CoachDivKey", RiverControl.RcCode.fnGetComboValue(Me.cboCoachDiv))
            }

            ' The division key is read again from the combo here rather than taken from
            ' intCoachDivKey.
            Call DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_COACHING_INSERT_ALL", ParamValue)
            Call fnAddWorking(WORK_INSERT, "코칭 일괄 등록", intMemberKey)

            Call ShowMsg("코칭 등록이 완료되었습니다.", MsgBoxStyle.Information)
            ' On an exception this line is skipped, so the dialog stays open without an OK result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
