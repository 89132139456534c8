' A dialog for adding or renaming one reservation room for the logged-in user, built on the same
' pattern as the other settings dialogs. A positive key selects edit mode, and Load pre-fills the
' stored name. On OK, fnFormValidCheck first disables the panel and buttons. The save then runs,
' and the Finally block re-enables every control whatever the outcome. The insert procedure's
' scalar result picks success, duplicate or a generic error message.
Imports System.Data.SqlClient
Imports RiverControl


Public Class frmConfigReserveRoomAdd

    Private intReserveRoomKey As Integer = 0   '' Default = 0, 그 외 수정모드

    Public Sub New()
        InitializeComponent() 
    End Sub

    Public Sub New(ReserveRoomKey As Integer)
        InitializeComponent()

        intReserveRoomKey = ReserveRoomKey
    End Sub

    Private Sub frmConfigReserveRoomAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intReserveRoomKey > 0 Then
            '' 수정모드 진입
            update_info()
        End If
    End Sub

    '' 선택된 예약 호실 정보 조회
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVEROOM_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ReserveRoomKey", intReserveRoomKey)
                                            )
            ' A nonzero row count converts to True; if several rows return, the last name wins.
            If dt.Rows.Count Then
                For Each row As DataRow In dt.Rows
                    txtReserveRoomName.Text = row("ReserveRoomName").ToString
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '' 입력폼 체크
    Private Function fnFormValidCheck() As Boolean
        ' Disabling input and both buttons up front keeps a second click from starting another
        ' save while this one is checked and run.
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False

        If txtReserveRoomName.Text.Length = 0 Then
            ShowMsg("호실명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            ' Only the panel is re-enabled here; the caller restores the OK and Cancel buttons
            ' when validation fails.
            pnlMain.Enabled = True : txtReserveRoomName.Focus()
            fnFormValidCheck = False
        Else
            fnFormValidCheck = True
        End If

        Return fnFormValidCheck
    End Function

    '' 신규/수정
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVEROOM_INSERT",
                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlParameter("@ReserveRoomKey", intReserveRoomKey),
                        New SqlParameter("@ReserveRoomName", txtReserveRoomName.Text)
                        )

            If intResult > 0 Then  '' 성공
                If intReserveRoomKey = 0 Then
                    '' 신규등록
                    fnAddWorking(WORK_INSERT, "[설정] 예약 호실 등록", 0)
                    ShowMsg("새로운 예약 호실이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    '' 수정
                    fnAddWorking(WORK_UPDATE, "[설정] 예약 호실 수정", 0)
                    ShowMsg("예약 호실이 변경되었습니다.", MsgBoxStyle.Information)
                End If
                DialogResult = Windows.Forms.DialogResult.OK
            ElseIf intResult = -1 Then
                ShowMsg("이미 등록된 호실명입니다.", MsgBoxStyle.Exclamation)
                ' Clearing the duplicate name and refocusing the box prompts the user to type a
                ' different one without closing the dialog.
                txtReserveRoomName.Text = ""
                pnlMain.Enabled = True : txtReserveRoomName.Focus()
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' Runs after success, a duplicate, an error or an exception, so the form never stays
            ' locked; on success DialogResult is already OK.
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
