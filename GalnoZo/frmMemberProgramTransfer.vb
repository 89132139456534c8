' Moves one member's program to another member. When a program key is passed in, Load reads the
' source member, the program and its payment through stored procedures and fills the form. The new
' start date defaults to tomorrow, while the old end date and remaining count are kept. The user
' picks a target member through a search dialog and may adjust the dates and count. Confirming
' sends everything to a transfer procedure. Change handlers keep the start date from falling after
' the end date.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmMemberProgramTransfer
    ''' <summary>
    ''' intProductKey is filled from the program row. intTargetMemberKey stays 0 until the search
    ''' dialog returns OK, and btnOk_Click refuses to run while it is 0.
    ''' </summary>
    Dim intMemberKey As Integer = 0, intMemberProgramKey As Integer = 0, intProductKey As Integer = 0, intTargetMemberKey As Integer = 0
    ''' <summary>
    ''' Set only after Load finishes, so dtpStartDate_ValueChanged does not move the end date while
    ''' the loader is still assigning start before end.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

#Region "<< Initialize >>"
    ''' <summary>
    ''' With this constructor intMemberProgramKey stays 0, so Load fills nothing and every program
    ''' field starts empty.
    ''' </summary>
    Sub New(ByVal InMemberKey As Integer)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey
    End Sub

    Sub New(ByVal InMemberKey As Integer, ByVal InMemberProgramKey As Integer)

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey
        intMemberProgramKey = InMemberProgramKey
    End Sub

    Private Sub frmMemberProgramTransfer_Load(sender As Object, e As EventArgs) Handles Me.Load
        If intMemberProgramKey > 0 Then
            Call update_member_program()
        End If
        FORM_LOAD_COMPLETE_TF = True
    End Sub
#End Region

#Region "< SELECT >"
    Private Sub update_member_program()
        Try
            Cursor = Cursors.WaitCursor

            ' The member detail supplies the member number and name. With several rows, the last
            ' row's values remain in the text boxes.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberKey", intMemberKey))

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtMemberNo.Text = dr.Item("MemberNo").ToString
                    txtMemberName.Text = dr.Item("MemberName").ToString
                    ' The memo is prefilled with the source member's name and the
                    ' received-by-transfer phrase, and it is sent unchanged as @EtcMemo unless
                    ' edited.
                    txtEtcMemo.Text = dr.Item("MemberName").ToString & " 회원에게 양수 받음"
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ProgramKey", intMemberProgramKey))

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intProductKey = dr.Item("ProductKey")
                    txtProductName.Text = dr.Item("ProductName")
                    txtLimitDate.Text = RcUserLib.fnFormatDate(dr.Item("StartDate")) & "~" & RcUserLib.fnFormatDate(dr.Item("EndDate"))
                    dtpStartDate.Value = Now.AddDays(1)
                    ' Assigning the end date fires sbChangeStatus, which is not gated by the load
                    ' flag. For example, if the program ended yesterday, the start date (tomorrow)
                    ' is pulled back to yesterday.
                    dtpEndDate.Value = dr.Item("EndDate")
                    ' A RemainCount of -1 means unlimited. Checking chkLimitCount also fires its
                    ' handler, which disables nudRemainCount.
                    If CInt(dr.Item("RemainCount")) = -1 Then
                        txtRemainCount.Text = "무제한"
                        nudRemainCount.Value = -1
                        chkLimitCount.Checked = True
                    Else
                        txtRemainCount.Text = dr.Item("RemainCount") & "회 남음"
                        nudRemainCount.Value = dr.Item("RemainCount")
                        chkLimitCount.Checked = False
                    End If
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberKey", intMemberKey),
                                            New SqlParameter("@MemberProgramKey", intMemberProgramKey)
                                            )

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtRecentPayment.Text = RcUserLib.fnFormatDate(dr.Item("PayDate")) & " " & RcUserLib.fnFormatComma(dr.Item("PayPrice")) & "원(" & dr.Item("PayMethod") & ")"
                    ' The discount text is shown only for a positive SalePrice; otherwise it is
                    ' cleared.
                    If dr.Item("SalePrice") > 0 Then
                        txtDiscountPrice.Text = RcUserLib.fnFormatComma(dr.Item("SalePrice")) & "원(" & dr.Item("DiscountName") & ")"
                    Else
                        txtDiscountPrice.Text = ""
                    End If
                    ' Only the first payment row is displayed.
                    Exit For
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '입력 데이터 검증
        If intTargetMemberKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("양수 대상 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Choosing No cancels before any database call is made.
        If FUNC_MSGBOX.ShowMsg("회원 양도/양수를 실행하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' The dates and count come from the controls, so user edits are what is sent.
            ' @UnlimitTF mirrors the checkbox, while @RemainCount carries whatever the numeric box
            ' holds, for example -1 when unlimited.
            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_UPDATE_TRANSFER",
                                                                  New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlParameter("@ProgramKey", intMemberProgramKey),
                                                                  New SqlParameter("@TargetMemberKey", intTargetMemberKey),
                                                                  New SqlParameter("@ProductKey", intProductKey),
                                                                  New SqlParameter("@StartDate", dtpStartDate.Value),
                                                                  New SqlParameter("@EndDate", dtpEndDate.Value),
                                                                  New SqlParameter("@RemainCount", nudRemainCount.Value),
                                                                  New SqlParameter("@UnlimitTF", chkLimitCount.Checked),
                                                                  New SqlParameter("@EtcMemo", txtEtcMemo.Text))

            ' Only a positive scalar counts as success. The work log records it under the source
            ' member key, not the target.
            If intResult > 0 Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "프로그램 양도/양수", intMemberKey)

                Call FUNC_MSGBOX.ShowMsg("회원 프로그램 양도/양수가 완료되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes the form when it is shown as a dialog.
                Me.DialogResult = DialogResult.OK
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 정보 등록중 오류가 발생하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMemberSearch_Click(sender As Object, e As EventArgs) Handles btnMemberSearch.Click
        Try
            Dim ff As New frmMemberSearch("")
            If ff.ShowDialog = DialogResult.OK Then
                ' The target key and name are replaced only when the search dialog returns OK.
                ' Cancelling keeps any earlier selection.
                intTargetMemberKey = ff.fnGetMemberKey
                txtMemberInfo.Text = ff.fnGetMemberName
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged
        If FORM_LOAD_COMPLETE_TF Then
            ' A start date after the end date pushes the end date forward. For example, moving the
            ' start to the 10th with the end on the 5th makes the end the 10th. That change fires
            ' sbChangeStatus, which finds the two dates equal and stops there.
            If dtpStartDate.Value > dtpEndDate.Value Then
                dtpEndDate.Value = dtpStartDate.Value
            End If
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.ValueChanged
        Call sbChangeStatus()
    End Sub

    Private Sub nudRemainCount_ValueChanged(sender As Object, e As EventArgs) Handles nudRemainCount.ValueChanged
        Call sbChangeStatus()
    End Sub

    Private Sub chkLimitCount_CheckedChanged() Handles chkLimitCount.CheckedChanged
        ' Unlimited (checked) disables manual count entry.
        nudRemainCount.Enabled = Not (chkLimitCount.Checked)
        Call sbChangeStatus()
    End Sub

    ''' <summary>
    ''' Pulls the start date back to the end date when the end is earlier. This is the opposite
    ''' correction to dtpStartDate_ValueChanged, and it runs even during loading.
    ''' </summary>
    Private Sub sbChangeStatus()
        If dtpStartDate.Value > dtpEndDate.Value Then
            dtpStartDate.Value = dtpEndDate.Value
        End If
    End Sub
End Class
