' Dialog for adding a new personal memo for the logged-in user, or editing an existing one. A memo
' key passed to the constructor selects the mode: zero means new, and a positive key makes the
' load handler read that memo and show its group, text and importance flag. On OK, the key and the
' edited values go to a single stored procedure for both modes. It then optionally sends a push
' notification, writes an activity log entry and closes with DialogResult OK.
Imports System.Data.SqlClient
Imports RiverControl
Public Class frmPrivateMemoAdd
    ''' <summary>
    ''' Zero for a new memo; any positive value puts the form in edit mode.
    ''' </summary>
    Dim intMemoKey As Integer = 0
    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal inMemoKey As Integer)
        InitializeComponent()
        intMemoKey = inMemoKey
    End Sub

    Private Sub frmPrivateMemoAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboMemoGroup(cboMemoGroup, "메모 분류")

        ' Runs after the group combo is filled, so the memo's stored group can be selected among
        ' its items.
        If intMemoKey > 0 Then '수정
            UpdateList_Memo()
        End If

    End Sub
    Private Sub UpdateList_Memo()
        Dim drow As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBREQ.fnGetServerReqSelect("CS_USER_MEMO_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), '로그인 유저
                                                New SqlParameter("@MemoKey", intMemoKey)) '표시되는 메모

            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last row's values stay on the form.
                For Each drow In dt.Rows
                    RcCode.fnSetComboValue(cboMemoGroup, CStr(drow.Item("MemoGroupKey")), "")
                    ' Saved text uses LF line breaks; they become CRLF for the textbox, the
                    ' reverse of the conversion on save.
                    txtMemoContents.Text = drow.Item("MemoContents").ToString.Replace(vbLf, vbCrLf)
                    chkImportantTF.Checked = CBool(drow.Item("ImportantTF"))

                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only empty text is rejected; whitespace-only text still passes.
        If txtMemoContents.Text.Length = 0 Then
            ShowMsg("메모 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtMemoContents.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            DBREQ.fnGetServerReqScalar("CS_USER_MEMO_INSERT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemoKey", intMemoKey),
                                                New SqlParameter("@MemoGroupKey", RcCode.fnGetComboValue(cboMemoGroup)),
                                                New SqlParameter("@MemoContents", txtMemoContents.Text.Replace(vbCrLf, vbLf)),
                                                New SqlParameter("@ImportantTF", chkImportantTF.Checked))
            ' The notification goes to the logged-in user's own registration id. If it throws, the
            ' memo is already saved, but the log entry and DialogResult are skipped.
            If chkPushTF.Checked = True Then
                Dim fcm As rcFcm = New rcFcm(VARS_FCM_APIKEY, VARS_FCM_SENDERID)
                fcm.SendNotify(VARS_LOGIN_USER_REGID, "메모전송", txtMemoContents.Text, Nothing)
            End If
            If intMemoKey = 0 Then 'INSERT
                fnAddWorking(WORK_INSERT, "메모 등록", 0)
                ShowMsg("메모 등록이 완료되었습니다.", MsgBoxStyle.Information)
            Else                    'UPDATE
                fnAddWorking(WORK_UPDATE, "메모 수정", 0)
                ShowMsg("메모 수정이 완료되었습니다.", MsgBoxStyle.Information)
            End If

            ' An exception earlier in the block skips this line, so the form stays open on
            ' failure.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
