' Lets the logged-in user add a new saved message or edit an existing one. A key of zero means a
' new message, and a positive key makes Load fetch the stored text into the box. OK sends the user
' key, message key and text to one save procedure, then logs the action as an insert or an update.
' Double-clicking a placeholder token in the list appends it to the text.
Option Strict On
Imports System.Data
Imports System.Data.SqlClient

Public Class frmConfigSavedMessageAdd
    ''' <summary>
    ''' Stays 0 when the parameterless constructor is used, and both Load and OK treat 0 as a new
    ''' message.
    ''' </summary>
    Dim intMessageKey As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal InMessageKey As Integer)
        InitializeComponent()
        intMessageKey = InMessageKey
    End Sub

    Private Sub frmConfigSavedMessageAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        lvMacro.Items.Add("{번호}", 0).SubItems.Add("회원 번호로 변경됩니다.")
        lvMacro.Items.Add("{이름}", 0).SubItems.Add("회원 이름으로 변경됩니다.")
        lvMacro.Items.Add("{이름2}", 0).SubItems.Add("성을 제외한 이름으로 변경됩니다.")
        lvMacro.Items.Add("{별명}", 0).SubItems.Add("회원 별명으로 변경됩니다.")
        lvMacro.Items.Add("{코치}", 0).SubItems.Add("회원 정보의 코치로 변경됩니다.")
        lvMacro.Items.Add("{포인트}", 0).SubItems.Add("회원의 현재 누적 포인트로 변경됩니다.")

        ' Only keys above zero trigger a fetch, so a negative key opens the form with an empty
        ' box.
        If intMessageKey > 0 Then
            Call update_info()
        End If
    End Sub
    Private Sub update_info()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOSMS_SAVED_SELECT", _
                                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                        New SqlParameter("@MessageKey", intMessageKey))
            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last row's text wins, because each row overwrites
                ' the box.
                For Each dr As DataRow In dt.Rows
                    txtContents.Text = dr("MessageText").ToString
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only a completely empty box is rejected, so text made only of spaces is saved.
        If txtContents.Text.Length = 0 Then
            ShowMsg("메시지를 입력하여 주세요.", vbExclamation)
            txtContents.Focus()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            Call DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOSMS_SAVED_INSERT", _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                            New SqlParameter("@MessageKey", intMessageKey), _
                                            New SqlParameter("@MessageText", txtContents.Text))
            If intMessageKey = 0 Then
                fnAddWorking(WORK_INSERT, "[설정] 저장 메시지 등록", 0)
                Call ShowMsg("새 메시지가 등록되었습니다.", vbInformation)
            Else
                fnAddWorking(WORK_UPDATE, "[설정] 저장 메시지 수정", 0)
                Call ShowMsg("메시지가 수정되었습니다.", vbInformation)
            End If

            ' Setting DialogResult closes a modal dialog and reports success to the caller. On an
            ' exception the form stays open with no result set.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvMacro_DoubleClick(sender As Object, e As EventArgs) Handles lvMacro.DoubleClick
        If lvMacro.SelectedItems.Count = 0 Then Exit Sub

        ' Column 0 holds the token itself, such as "{이름}", so the token and not its description is
        ' added at the end of the text, wherever the caret is.
        txtContents.AppendText(lvMacro.SelectedItems(0).SubItems(0).Text)
    End Sub

End Class
