''' <summary>
''' Dialog that adds or renames a coaching division for the logged-in user. A key of 0 from the
''' constructor means a new entry. A positive key makes Load fetch the current title and prefill the
''' text box. OK sends the key and title to one insert procedure for both cases. On success it logs
''' the work and closes with DialogResult.OK; on a duplicate or other failure the dialog stays open.
''' </summary>
Public Class frmConfigCoachDivAdd : Inherits GalnoZo.frm00ShowDialog

    Private intCoachDivKey As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal CoachDivKey As Integer)
        InitializeComponent()
        intCoachDivKey = CoachDivKey
    End Sub

    Private Sub frmConfigCoachDivAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intCoachDivKey > 0 Then
            update_info()
        End If
    End Sub

    Private Sub update_info()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHDIV_SELECT", New SqlClient.SqlParameter() _
            {
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@CoachDivKey", intCoachDivKey)
            })

            If dt.Rows.Count > 0 Then
                ' If several rows come back, the title from the last row is the one shown.
                For Each dr As DataRow In dt.Rows
                    txtCoachDivTitle.Text = dr("CoachDivTitle").ToString()
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only an empty box is rejected; a title of spaces passes on to the procedure.
        If txtCoachDivTitle.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("구분명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCoachDivTitle.Focus()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            Dim nResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_COACHDIV_INSERT", New SqlClient.SqlParameter() _
            {
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@CoachDivKey", intCoachDivKey),
                New SqlClient.SqlParameter("@CoachDivTitle", txtCoachDivTitle.Text)
            }))

            ' Results: above 0 means saved, -1 means the title already exists, and anything else
            ' is reported as a general error.
            If nResult > 0 Then
                If intCoachDivKey = 0 Then
                    '로그 추가
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 코칭 구분 등록", 0)
                    Call FUNC_MSGBOX.ShowMsg("새 코칭 구분이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    '로그 추가
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 코칭 구분 수정", 0)
                    Call FUNC_MSGBOX.ShowMsg("코칭 구분 정보가 변경되었습니다.", MsgBoxStyle.Information)
                End If

                ' Setting DialogResult closes the modal dialog so the caller can refresh.
                Me.DialogResult = DialogResult.OK

            ElseIf nResult = -1 Then
                Call FUNC_MSGBOX.ShowMsg("이미 등록한 코칭 구분입니다.", MsgBoxStyle.Exclamation)
                ' The duplicate title is cleared so the user must type a different one.
                txtCoachDivTitle.Text = ""
                txtCoachDivTitle.Focus()
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
