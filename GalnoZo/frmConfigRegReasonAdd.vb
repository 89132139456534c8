' A dialog for adding or renaming one registration reason for the logged-in user, through stored
' procedures. The key passed to the constructor picks the mode: the default 0 means a new entry,
' and a positive key makes Load fetch the current text first. OK sends the key and text to the
' same insert procedure in both modes. A positive scalar result logs the work, shows a message and
' sets DialogResult to OK, while -1 reports a duplicate name.
Imports System.Data.SqlClient
Imports RiverControl


Public Class frmConfigRegReasonAdd
    Private intRegReasonKey As Integer = 0   '' Default = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(RegReasonKey As Integer)
        InitializeComponent()

        intRegReasonKey = RegReasonKey
    End Sub

    Private Sub frmConfigRegReasonAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only a positive key loads existing data, so a new entry starts with an empty text box.
        If intRegReasonKey > 0 Then
            '' 수정모드 진입
            update_info()
        End If
    End Sub

    '' 선택시
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_REGREASON_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@RegReasonKey", intRegReasonKey)
                                            )
            ' Relies on VB converting the row count to Boolean, so any nonzero count is True; with
            ' several rows the loop leaves the last row's text in the box.
            If dt.Rows.Count Then
                For Each row As DataRow In dt.Rows
                    txtRegReason.Text = row("RegReason").ToString
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '' 신규/수정
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Only an empty box is rejected; text made of spaces passes this check.
        If txtRegReason.Text.Length = 0 Then
            ShowMsg("구분을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtRegReason.Focus()
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_REGREASON_INSERT",
                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlParameter("@RegReasonKey", intRegReasonKey),
                        New SqlParameter("@RegReason", txtRegReason.Text)
                        )

            ' -1 is treated as a duplicate name; any other result of 0 or below shows nothing and
            ' leaves the dialog open for another try.
            If intResult > 0 Then  '' 성공
                If intRegReasonKey = 0 Then
                    '' 신규등록
                    fnAddWorking(WORK_INSERT, "[설정] 운동 목적 등록(" & txtRegReason.Text & ")", 0)
                    ShowMsg("운동 목적이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    '' 수정
                    fnAddWorking(WORK_UPDATE, "[설정] 운동 목적 수정(" & txtRegReason.Text & ")", 0)
                    ShowMsg("운동 목적이 변경되었습니다.", MsgBoxStyle.Information)
                End If
                DialogResult = Windows.Forms.DialogResult.OK
            ElseIf intResult = -1 Then
                ShowMsg("이미 등록된 구분명입니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
