''' <summary>
''' Dialog for adding or editing one product, called a program in its messages, where a key of 0
''' means a new record and a positive key means edit mode. On Load the group combo is filled, and in
''' edit mode the CS_USER_PROGRAM_SELECT row for the logged-in user fills the controls. OK validates
''' the inputs, then sends every field to CS_USER_PROGRAM_INSERT, which handles both insert and
''' update. A positive scalar result writes a work-log entry and returns DialogResult.OK. An
''' unlimited use count is stored as -1 and mirrored by chkLimitCount.
''' </summary>
Public Class frmConfigProductAdd
    ''' <summary>
    ''' Set only by the keyed constructor, and read on Load and after saving to choose edit
    ''' behaviour and log wording.
    ''' </summary>
    Private intProductKey As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load tests only for a key above zero, so a zero or negative key behaves like the
    ''' parameterless constructor.
    ''' </summary>
    Sub New(ByVal InProductKey As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intProductKey = InProductKey
    End Sub

    Private Sub frmConfigProductAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The combo must be filled before update_info runs, or the stored GroupKey has no item to
        ' select.
        Call FUNC_COMBO.fnSetAutoComboProductGroup(cboProductGroup, "프로그램 그룹 선택")

        If intProductKey > 0 Then
            ' 수정모드로 화면을 재구성한다.
            Call update_info()
        End If
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The query is filtered by user and product key; with no rows the controls keep their
            ' defaults, and with several rows the last one wins.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@ProductKey", intProductKey)
                                            )
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Call RiverControl.RcCode.fnSetComboValue(cboProductGroup, CStr(row("GroupKey")), "")

                    txtProductName.Text = row("ProductName").ToString
                    ' The colour is kept as a signed ARGB integer, the same form ToArgb produces
                    ' on save, and the button's text colour holds the current choice.
                    btnColorPicker.ForeColor = Color.FromArgb(CInt(row("ProductColor")))
                    txtProductDesc.Text = row("ProductDesc").ToString
                    txtProductPrice.SetMoneyValue = row("ProductPrice").ToString

                    nudLimitMonth.Value = CInt(row("LimitMonth"))
                    nudLimitDay.Value = CInt(row("LimitDay"))
                    ' -1 marks unlimited use; checking the box also disables the count field
                    ' through chkLimitCount_CheckedChanged.
                    If CInt(row("LimitCount")) = -1 Then
                        nudLimitCount.Value = -1
                        chkLimitCount.Checked = True
                    Else
                        nudLimitCount.Value = CInt(row("LimitCount"))
                        chkLimitCount.Checked = False
                    End If
                    chkUseTF.Checked = CBool(row("UseTF"))
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnColorPicker_Click(sender As Object, e As EventArgs) Handles btnColorPicker.Click
        Try
            ' The dialog opens on the current colour, and cancelling leaves it unchanged.
            ColorDialog1.Color = btnColorPicker.ForeColor
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                btnColorPicker.ForeColor = ColorDialog1.Color
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each check focuses the offending control and exits before any database call.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' 필수항목 입력검사
        If txtProductName.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("프로그램명을 입력하여 주세요.", vbExclamation)
            Me.txtProductName.Focus()
            Exit Sub
        End If
        ' A zero price is allowed only after the user confirms; No returns focus to the price box.
        If CInt(txtProductPrice.GetMoneyValue) = 0 Then
            If FUNC_MSGBOX.ShowMsg("가격이 0원입니다. 그래도 계속하시겠습니까?", vbQuestion + vbYesNo) = Windows.Forms.DialogResult.No Then
                Me.txtProductPrice.Focus()
                Exit Sub
            End If
        End If
        ' For example, 0 months, 0 days and a count of 5 passes, but all three at 0 fails here
        ' even if unlimited is checked.
        If nudLimitMonth.Value = 0 And nudLimitDay.Value = 0 And nudLimitCount.Value = 0 Then
            Call FUNC_MSGBOX.ShowMsg("이용 기간 또는 횟수를 입력하여 주세요.", vbExclamation)
            Me.nudLimitMonth.Focus()
            Exit Sub
        End If
        ' With 0 months, 0 days, unlimited checked and a count of 3, the save is refused, because
        ' unlimited use needs a time limit.
        If nudLimitMonth.Value = 0 And nudLimitDay.Value = 0 And chkLimitCount.Checked = True Then
            Call FUNC_MSGBOX.ShowMsg("무제한 횟수 설정시 이용 기간을 반드시 설정하여야 합니다.", vbExclamation)
            Me.nudLimitMonth.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim intAffected As Integer
            ' A ProductKey of 0 asks the procedure for an insert, and an existing key asks for an
            ' update.
            intAffected = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_INSERT",
                                                     New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                     New SqlClient.SqlParameter("@ProductKey", intProductKey),
                                                     New SqlClient.SqlParameter("@GroupKey", RiverControl.RcCode.fnGetComboValue(cboProductGroup)),
                                                     New SqlClient.SqlParameter("@ProductName", txtProductName.Text),
                                                     New SqlClient.SqlParameter("@ProductColor", btnColorPicker.ForeColor.ToArgb),
                                                     New SqlClient.SqlParameter("@ProductDesc", txtProductDesc.Text),
                                                     New SqlClient.SqlParameter("@ProductPrice", txtProductPrice.GetMoneyValue),
                                                     New SqlClient.SqlParameter("@LimitMonth", nudLimitMonth.Value),
                                                     New SqlClient.SqlParameter("@LimitDay", nudLimitDay.Value),
                                                     New SqlClient.SqlParameter("@LimitCount", IIf(chkLimitCount.Checked, -1, nudLimitCount.Value)),
                                                     New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked)
                                                     ))
            If intAffected > 0 Then
                ' Only the wording of the log entry and message depends on the mode.
                If intProductKey = 0 Then
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 프로그램 등록(" & txtProductName.Text & ")", 0)
                    Call FUNC_MSGBOX.ShowMsg("새 프로그램이 등록되었습니다.", vbInformation)
                Else
                    Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 프로그램 수정(" & txtProductName.Text & ")", 0)
                    Call FUNC_MSGBOX.ShowMsg("프로그램 정보가 변경되었습니다.", vbInformation)
                End If
                ' Setting DialogResult closes a modal form and signals success to the caller,
                ' while on failure the form stays open for retry.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 정보 등록중 오류가 발생하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", vbExclamation)
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the count field disabled while unlimited is checked, whether the user clicked the box
    ''' or update_info set it.
    ''' </summary>
    Private Sub chkLimitCount_CheckedChanged() Handles chkLimitCount.CheckedChanged
        nudLimitCount.Enabled = Not chkLimitCount.Checked
    End Sub
End Class
