' Creates a new memo group for the logged-in user, or renames an existing one. The key passed to
' the constructor picks the mode: zero means create, and a positive key makes Load copy the stored
' name into the text box. On OK, the name and that key go to the insert procedure. A positive
' result logs the work and closes the dialog with OK, while -1 reports a duplicate name.
Imports System.Data.SqlClient
Public Class frmPrivateMemoGroupAdd
    Private intMemoGroupKey As Integer = 0
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub
    Sub New(ByVal MemoGroupKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' This key decides both whether Load prefills the name and whether OK logs an insert or an
        ' update.
        intMemoGroupKey = MemoGroupKey
    End Sub
    Private Sub frmPrivateMemoGroupAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intMemoGroupKey > 0 Then Call update_info()
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            '메모 분류 정보 가져오기
            dt = DBREQ.fnGetServerReqSelect("CS_USER_MEMOGROUP_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemoGroupkey", intMemoGroupKey)
                                            )
            If dt.Rows.Count > 0 Then
                ' If more than one row comes back, the text box ends up holding the last row's
                ' name.
                For Each dr As DataRow In dt.Rows
                    txtMemoGroupName.Text = dr("MemoGroupName").ToString
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only an empty string is rejected; a name made only of spaces passes.
        If txtMemoGroupName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("분류명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtMemoGroupName.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' One procedure serves both modes, with key 0 sent for a new group; a result CInt
            ' cannot convert lands in the Catch block.
            Dim newMemoGroupKey As Integer = CInt(DBREQ.fnGetServerReqScalar("CS_USER_MEMOGROUP_INSERT",
                                                                             New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                             New SqlParameter("@MemoGroupKey", intMemoGroupKey),
                                                                             New SqlParameter("@MemoGroupName", txtMemoGroupName.Text)
                                                                             ))


            ' Zero or any negative result other than -1 keeps the dialog open without a message.
            If newMemoGroupKey > 0 Then
                If intMemoGroupKey = 0 Then
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 메모 그룹 등록(" & txtMemoGroupName.Text & ")", 0)
                    FUNC_MSGBOX.ShowMsg("메모 그룹이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 메모 그룹 수정(" & txtMemoGroupName.Text & ")", 0)
                    FUNC_MSGBOX.ShowMsg("메모 그룹이 변경되었습니다.", MsgBoxStyle.Information)
                End If
                Me.DialogResult = DialogResult.OK

            ElseIf newMemoGroupKey = -1 Then
                FUNC_MSGBOX.ShowMsg("이미 등록된 분류명입니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
