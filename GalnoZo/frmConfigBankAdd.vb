''' <summary>
''' Dialog for adding or editing one bank or card entry belonging to the logged-in user. A positive
''' key passed to the constructor makes Load fetch that record through CS_USER_BANK_SELECT and fill
''' the controls. The OK button checks the name, sends every field plus the key to
''' CS_USER_BANK_INSERT in both add and edit cases, logs a work-history entry and sets DialogResult
''' to OK.
''' </summary>
Public Class frmConfigBankAdd
    ''' <summary>
    ''' Zero means a new entry, a positive value loads an existing record, and a negative value
    ''' skips loading but is still logged as an update.
    ''' </summary>
    Private intBankKey As Integer = 0


    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Public Sub New(InAccountDivKey As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        '매개 변수 저장
        intBankKey = InAccountDivKey

    End Sub

    Private Sub frmConfigBankAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '편집
        If intBankKey > 0 Then
            update_info()
        End If
    End Sub


    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' dt is not declared in this class, so the result lands in a variable shared outside
            ' this form.
            dt = fnGetExecProcSelect(0, "CS_USER_BANK_SELECT",
                                     New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@BankKey", intBankKey)
                )
            If dt.Rows.Count > 0 Then
                ' If more than one row comes back, each row overwrites the controls, so the last
                ' row's values are the ones shown.
                For Each data As DataRow In dt.Rows
                    rsBankCredit.Checked = CBool(data("BankCreditTF")) '카드(False), 은행(True)
                    ' The card/bank choice is locked while editing, so an existing record's kind
                    ' cannot be switched here.
                    rsBankCredit.Enabled = False
                    txtBankName.Text = data("BankName").ToString
                    txtAccountNum.Text = data("AccountNum").ToString
                    txtBankOwner.Text = data("BankOwner").ToString
                    chkUseTF.Checked = CBool(data("UseTF")) '사용
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        '필수항목 검사 - 금융 기관 이름
        If txtBankName.Text.Length = 0 Then
            ShowMsg("금융 기관 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtBankName.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            'DB Insert
            fnGetExecProcScalar(0, "CS_USER_BANK_INSERT",
                                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                New SqlClient.SqlParameter("@BankKey", intBankKey),
                                New SqlClient.SqlParameter("@BankCreditTF", rsBankCredit.Checked), '카드(False), 은행(True)
                                New SqlClient.SqlParameter("@BankName", txtBankName.Text),
                                New SqlClient.SqlParameter("@AccountNum", txtAccountNum.Text),
                                New SqlClient.SqlParameter("@BankOwner", txtBankOwner.Text),
                                New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked) '사용
                            )

            ' The branch looks only at whether the key is zero, not at what the procedure
            ' returned.
            If intBankKey = 0 Then
                '작업 이력 추가 - 신규 등록
                fnAddWorking(WORK_INSERT, "[설정] 금융 기관 등록(" & txtBankName.Text & ")", 0)
                ShowMsg("새로운 금융 기관이 등록되었습니다.", MsgBoxStyle.Information)
            Else
                '작업 이력 추가 - 정보 변경
                fnAddWorking(WORK_UPDATE, "[설정] 금융 기관 수정(" & txtBankName.Text & ")", 0)
                ShowMsg("금융 기관 정보가 변경되었습니다.", MsgBoxStyle.Information)
            End If


            '창 닫기
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            ' If the call fails, this handler does not set DialogResult to OK and shows no success
            ' message.
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
