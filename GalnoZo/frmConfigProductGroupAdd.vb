''' <summary>
''' Dialog that adds or renames one product group for the logged-in user. A constructor key of zero
''' means add, and a positive key makes Load copy the stored GroupName into the text box. OK runs
''' one insert procedure for both cases, then logs the work, shows a message and closes with OK. The
''' procedure's return value is not inspected, so any call that does not throw takes the success
''' path.
''' </summary>
Public Class frmConfigProductGroupAdd

    ''' <summary>
    ''' Zero marks add mode and is the value used by the parameterless constructor.
    ''' </summary>
    Dim intGroupKey As Integer = 0

    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal InGroupKey As Integer)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intGroupKey = InGroupKey
    End Sub

    Private Sub frmConfigProductGroupAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        If intGroupKey > 0 Then
            update_info()
        End If
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_GROUP_SELECT",
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@GroupKey", intGroupKey)
            )
            ' With several rows the last GroupName wins; with none the box stays empty.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txtGroupName.Text = row("GroupName").ToString
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtGroupName.Text.Length = 0 Then
            ShowMsg("그룹명을 입력하여 주세요.", vbExclamation)
            txtGroupName.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The scalar result is discarded; only an exception, caught below, stops the success
            ' messages.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_GROUP_INSERT",
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@GroupKey", intGroupKey),
                New SqlClient.SqlParameter("@GroupName", txtGroupName.Text)
            )
            ' A negative key is not zero, so it is logged and reported as an edit.
            If intGroupKey = 0 Then
                fnAddWorking(WORK_INSERT, "[설정] 상품 그룹 등록", 0)
                ShowMsg("새 상품 그룹이 등록되었습니다.", vbInformation)
            Else
                fnAddWorking(WORK_UPDATE, "[설정] 상품 그룹 수정", 0)
                ShowMsg("상품 그룹 정보가 변경되었습니다.", vbInformation)
            End If

            ' Reached only when nothing threw, so the caller sees OK after every completed call.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
