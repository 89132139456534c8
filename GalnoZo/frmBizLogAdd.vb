''' <summary>
''' A dialog for writing a new business log entry or viewing and editing an existing one, chosen by
''' the key given to the constructor. With a key of 0, Load hides the read button and OK inserts a
''' new entry. With a positive key, Load fills the controls from CS_BIZLOG_SELECT and locks fields
''' or hides buttons based on the row's ConfirmTF, ReadTF and LoginKey and on whether the current
''' login user key is 0. OK sends every field to CS_BIZLOG_INSERT for both new and existing entries,
''' and the read button sets ReadTF to 1 through CS_BIZLOG_UPDATE_STATUS. Both handlers set
''' DialogResult to OK on success.
''' </summary>
Public Class frmBizLogAdd
    ''' <summary>
    ''' A value of 0 marks a new entry. Only the second constructor sets it, and Load, OK and Read
    ''' all branch on it.
    ''' </summary>
    Dim intBizLogKey As Integer = 0

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에서 초기화 코드를 추가하세요.

    End Sub
    Public Sub New(ByVal BizLogKey As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에서 초기화 코드를 추가하세요.
        intBizLogKey = BizLogKey
    End Sub

    Private Sub frmBizLogAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A new entry has nothing to mark as read, so the read button is hidden and the fields
        ' stay editable.
        If intBizLogKey > 0 Then
            UpdateList_BizLog()
        Else
            btnRead.Visible = False
        End If

    End Sub

    Private Sub UpdateList_BizLog()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' In VB, ParamList(2) gives three slots, indexed 0 to 2.
            Dim ParamList(2) As SqlClient.SqlParameter
            ParamList(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            ParamList(1) = New SqlClient.SqlParameter("@BizLogKey", intBizLogKey)
            ParamList(2) = New SqlClient.SqlParameter("@ReadLoginKey", VARS_LOGIN_LOGINUSER_KEY)
            dt = DBREQ.fnGetServerReqSelect("CS_BIZLOG_SELECT", ParamList)

            If dt.Rows.Count > 0 Then
                ' Every row overwrites the same controls, so if the query returns several rows,
                ' the last one is what the form shows.
                For Each dr As DataRow In dt.Rows
                    dtpBizLogDate.Value = dr.Item("BizLogDate")
                    txtBizLogDesc.Text = dr.Item("BizLogDesc")
                    txtBizLogPlan.Text = dr.Item("BizLogPlan")
                    txtEtcMemo.Text = dr.Item("EtcMemo")

                    ' Confirmed entries are locked whatever the login state.
                    If dr.Item("ConfirmTF") Then
                        dtpBizLogDate.Enabled = False
                        txtBizLogDesc.ReadOnly = True
                        txtBizLogPlan.ReadOnly = True
                        txtEtcMemo.ReadOnly = True
                    End If

                    ' With a login user key of 0, the fields are also locked when the row has a
                    ' nonzero LoginKey. Because Or evaluates both sides, LoginKey 5 with ConfirmTF
                    ' False locks the fields but leaves OK visible.
                    If VARS_LOGIN_LOGINUSER_KEY = 0 Then
                        If CInt(dr.Item("LoginKey")) <> 0 Or dr.Item("ConfirmTF") Then
                            dtpBizLogDate.Enabled = False
                            txtBizLogDesc.ReadOnly = True
                            txtBizLogPlan.ReadOnly = True
                            txtEtcMemo.ReadOnly = True
                        End If

                        If dr.Item("ConfirmTF") Then
                            btnRead.Visible = False
                            btnOk.Visible = False
                        End If
                        ' Hiding the button once ReadTF is set stops an entry from being marked
                        ' read twice.
                        If dr.Item("ReadTF") Then
                            btnRead.Visible = False
                        End If
                    Else
                        ' With a nonzero login user key, the read button is always hidden and OK
                        ' is hidden only for confirmed entries.
                        btnRead.Visible = False
                        If dr.Item("ConfirmTF") Then
                            btnOk.Visible = False
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            ' The form title is passed as context, and Finally restores the cursor on both success
            ' and failure.
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtBizLogDesc.Text.Length = 0 Then
            ShowMsg("업무 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtBizLogDesc.Focus()
            Exit Sub
        End If

        ' For an existing entry whose read button is hidden, the prompt warns that saving returns
        ' it to unread, and answering No cancels before anything is sent.
        If intBizLogKey > 0 AndAlso btnRead.Visible = False Then
            If ShowMsg("업무일지를 수정하면 읽지 않음으로 상태가 변경됩니다. 그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Insert and update share one procedure, and a @BizLogKey of 0 versus a positive key
            ' separates the two cases.
            Dim ParamList(6) As SqlClient.SqlParameter
            ParamList(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            ParamList(1) = New SqlClient.SqlParameter("@BizLogKey", intBizLogKey)
            ParamList(2) = New SqlClient.SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY)
            ParamList(3) = New SqlClient.SqlParameter("@BizLogDate", dtpBizLogDate.Value)
            ParamList(4) = New SqlClient.SqlParameter("@BizLogDesc", txtBizLogDesc.Text)
            ParamList(5) = New SqlClient.SqlParameter("@BizLogPlan", txtBizLogPlan.Text)
            ParamList(6) = New SqlClient.SqlParameter("@EtcMemo", txtEtcMemo.Text)

            ' A result above 0 counts as success. If CInt cannot convert the result, it throws and
            ' the Catch block reports the error.
            If CInt(DBREQ.fnGetServerReqScalar("CS_BIZLOG_INSERT", ParamList)) > 0 Then
                If intBizLogKey = 0 Then
                    fnAddWorking(WORK_INSERT, "업무일지 등록", 0)
                    FUNC_MSGBOX.ShowMsg("업무일지 등록이 완료되었습니다.", MsgBoxStyle.Information)
                Else
                    fnAddWorking(WORK_UPDATE, "업무일지 수정", 0)
                    FUNC_MSGBOX.ShowMsg("업무일지 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to
                ' the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                FUNC_MSGBOX.ShowMsg("업무일지 등록중 오류가 발생하였습니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
        ' The button's own caption is inserted into the confirmation prompt.
        If ShowMsg("업무 일지 상태를 " + btnRead.Text + "으로 변경하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.No Then
            Exit Sub
        End If

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim ParamList(2) As SqlClient.SqlParameter
            ParamList(0) = New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
            ParamList(1) = New SqlClient.SqlParameter("@BizLogKey", intBizLogKey)
            ' ReadTF is fixed at 1, so this handler only ever marks an entry read, never unread.
            ParamList(2) = New SqlClient.SqlParameter("@ReadTF", 1)

            If CInt(DBREQ.fnGetServerReqScalar("CS_BIZLOG_UPDATE_STATUS", ParamList)) > 0 Then
                fnAddWorking(WORK_UPDATE, "업무일지 상태 변경", 0)
                FUNC_MSGBOX.ShowMsg("업무일지 상태가 변경되었습니다.", MsgBoxStyle.Information)

                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                FUNC_MSGBOX.ShowMsg("업무일지 등록중 오류가 발생하였습니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
