' Records a new entry or exit for a member, or edits an existing attendance record, with an
' optional three-question health screening and an optional coupon deduction from one of the
' member's programs. On load the program combo is filled first; when an attendance key was
' supplied, update_attend then loads that record and locks the program, coupon and SMS controls.
' OK runs fnFormValidCheck, builds the timestamp and sends everything to one stored procedure that
' handles both insert and update. intMemberAttendKey is shared by all of these and decides which
' mode the form is in.
Imports RiverControl

Public Class frmMemberAttendAdd

    ''' <summary>
    ''' Member being recorded; in edit mode update_attend replaces it with the MemberKey stored on
    ''' the loaded record.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Dim intMemberAttendKey As Integer = 0
    ''' <summary>
    ''' Set by sbMemberPaymentSelect to the selected row's ProgramKey, or to 0 when the placeholder
    ''' item is chosen.
    ''' </summary>
    Dim intMemberProgramKey As Integer = 0
    ''' <summary>
    ''' If the caller sets this above 0 before the form loads, the combo is preselected to that key
    ''' and disabled, and rdoAttendTypeIn_CheckedChanged keeps it disabled.
    ''' </summary>
    Public Property intSeedProgramKey As Integer = 0

    Dim strMemberName As String = ""
    Dim strUserRegId As String = ""

    Dim intProductKey As Integer = 0
    ''' <summary>
    ''' Starts as the time the form was created; update_member_program overwrites it with any
    ''' non-null AttendDate returned for today.
    ''' </summary>
    Dim dtpTodayAttend As Date = Now

    ''' <summary>
    ''' New-record constructor; the attendance key stays 0.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer)
        InitializeComponent()

        intMemberKey = InMemberKey
    End Sub
    ''' <summary>
    ''' Edit constructor; a positive InMemberAttendKey makes Load call update_attend.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer, ByVal InMemberAttendKey As Integer)
        InitializeComponent()

        intMemberKey = InMemberKey
        intMemberAttendKey = InMemberAttendKey
    End Sub

    Private Sub frmMemberAttendAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rdoAttendType.fnSetOnText = VARS_ATTEND.VARS_ATTEND_IN_NAME
        rdoAttendType.fnSetOffText = VARS_ATTEND.VARS_ATTEND_OUT_NAME

        ' The SMS option is offered, and pre-ticked, when automatic SMS is enabled for entry or
        ' for exit.
        chkSmsSendTF.Checked = (VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_IN).UseTF Or VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_OUT).UseTF)
        chkSmsSendTF.Enabled = (VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_IN).UseTF Or VARS_AUTOSMS.SMS(SMS_TYPE_ATTEND_OUT).UseTF)

        update_member_program()

        ' Runs after the program list is filled, so its disabling of the combo is not undone by
        ' the selection made in update_member_program.
        If intMemberAttendKey > 0 Then
            update_attend()
        End If
    End Sub

    Private Sub update_member_program()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' When several rows come back, the last row with a non-null AttendDate decides
            ' dtpTodayAttend.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_TODAY", _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            If dt.Rows.Count > 0 Then
                For Each dw As DataRow In dt.Rows
                    If IsDBNull(dw.Item("AttendDate")) = False Then
                        dtpTodayAttend = dw.Item("AttendDate")
                    End If
                Next
            End If
            dt.Dispose()


            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT_FOR_PAYMENT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            Dim strItemName As String = ""

            Dim foreColor As Color = Color.Black
            Dim code As RcCode


            ' Placeholder at index 0 with key 0. fnFormValidCheck and sbMemberPaymentSelect both
            ' treat index 0 or key 0 as "no program".
            code = New RcCode("프로그램 선택", 0)
            cboMemberProgram.Items.Add(code)

            If dt.Rows.Count > 0 Then
                For Each dw As DataRow In dt.Rows
                    strItemName = dw.Item("ProductName").ToString

                    ' Programs with status "종료" are shown grey with an expired suffix. Any other
                    ' status shows its end date in yyyy-MM-dd form.
                    If dw.Item("ProductStatus") = "종료" Then
                        foreColor = System.Drawing.Color.DarkGray
                        strItemName &= " (만기됨)"
                    Else
                        foreColor = Color.Black
                        strItemName &= String.Format(" (~{0})", CDate(dw.Item("EndDate")).ToString("yyyy-MM-dd"))
                    End If

                    ' Only limited programs show the remaining count, e.g. " / 3회 남음" when
                    ' RemainCount is 3.
                    If CBool(dw.Item("UnlimitTF")) = False Then
                        strItemName &= String.Format(" / {0}회 남음", dw.Item("RemainCount"))
                    End If

                    ' The whole DataRow is stored in the item so sbMemberPaymentSelect can read
                    ' UnlimitTF and ProgramKey back through fnCodeRow.
                    code = New RcCode(strItemName, dw)
                    code.fnForeColor = foreColor

                    cboMemberProgram.Items.Add(code)
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This is in Finally so a selection is still attempted after a query error. If the
            ' error happened before the placeholder was added, the combo is empty and nothing is
            ' selected. Selecting index 0 raises SelectedIndexChanged, which disables the coupon
            ' count.
            If Me.intSeedProgramKey > 0 Then
                cboMemberProgram.fnSetKey("") = intSeedProgramKey
                cboMemberProgram.Enabled = False
            ElseIf cboMemberProgram.Items.Count > 0 Then
                cboMemberProgram.SelectedIndex = 0
            End If

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub update_attend()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@AttendKey", intMemberAttendKey))

            If dt.Rows.Count > 0 Then

                For Each dw As DataRow In dt.Rows
                    intMemberKey = dw.Item("MemberKey")

                    dtpAttendDate.Value = dw.Item("AttendDate")
                    dtpAttendTime.Value = dw.Item("AttendDate")

                    ' AttendType 0 means entry (radio on) and any other value means exit, which
                    ' matches the 0/1 mapping used when saving.
                    If CInt(dw.Item("AttendType")) = 0 Then
                        rdoAttendType.Checked = True
                    Else
                        rdoAttendType.Checked = False
                    End If

                    txtBodyTemp.SetMoneyValue = dw.Item("BodyTemp")
                    chkCovid19CheckTF.Checked = dw.Item("Covid19CheckTF")

                    ' Answers are restored only when screening was recorded. Each Yes/No pair is
                    ' set to opposite values, so exactly one box of each pair is checked.
                    If dw.Item("Covid19CheckTF") Then
                        chkAsk1Yes.Checked = dw.Item("Ask1")
                        chkAsk1No.Checked = Not CBool(dw.Item("Ask1"))

                        chkAsk2Yes.Checked = dw.Item("Ask2")
                        chkAsk2No.Checked = Not CBool(dw.Item("Ask2"))

                        chkAsk3Yes.Checked = dw.Item("Ask3")
                        chkAsk3No.Checked = Not CBool(dw.Item("Ask3"))
                    End If
                    txtAttendResult.Text = dw.Item("AttendResult")

                    ' In edit mode the program, coupon count and SMS are locked, so @SendSmsTF is
                    ' saved as False when editing.
                    nudMinusCount.Enabled = False
                    cboMemberProgram.Enabled = False

                    chkSmsSendTF.Checked = False
                    chkSmsSendTF.Enabled = False

                Next

            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnFormValidCheck() As Boolean
        ' The controls are disabled before checking. A False result leaves them disabled and
        ' btnOk_Click re-enables them. On True they stay disabled until btnOk_Click's Finally.
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False

        If chkCovid19CheckTF.Checked Then
            ' The CheckClick handlers keep each pair exclusive, so having neither box checked is
            ' the only way a question can be unanswered.
            If chkAsk1Yes.Checked = False And chkAsk1No.Checked = False Then
                FUNC_MSGBOX.ShowMsg("1번 문진 항목의 답변을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
            If chkAsk2Yes.Checked = False And chkAsk2No.Checked = False Then
                FUNC_MSGBOX.ShowMsg("2번 문진 항목의 답변을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If
            If chkAsk3Yes.Checked = False And chkAsk3No.Checked = False Then
                FUNC_MSGBOX.ShowMsg("3번 문진 항목의 답변을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Return False
            End If

            ' Any Yes answer needs explicit confirmation; answering No aborts the save.
            If chkAsk1Yes.Checked = True Or chkAsk2Yes.Checked = True Or chkAsk3Yes.Checked = True Then
                If FUNC_MSGBOX.ShowMsg("발열 또는 호흡기 증상이 있을 경우 코로나바이러스감염증-19 감염이 의심될 수 있습니다. 가까운 선별진료소 검진을 권장합니다." & vbNewLine & "그래도, 출입 등록을 하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
                    Return False
                End If
            End If
        End If

        If cboMemberProgram.SelectedIndex > 0 Then
            ' The index check skips the placeholder. The requested count is compared with the
            ' item's fnCode(1), which the message treats as remaining coupons; for example, asking
            ' for 3 with 2 left is rejected.
            If nudMinusCount.Value > RcCode.fnCtype(cboMemberProgram.SelectedItem).fnCode(1) Then
                FUNC_MSGBOX.ShowMsg("남은 쿠폰보다 많은 쿠폰을 선택하였습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Return
        End If

        Dim Rslt = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Takes the day from the date picker and the hour and minute from the time picker,
            ' with seconds set to 0. A time picker showing 14:37:52 gives 14:37:00 on the chosen
            ' day.
            Dim inputDateTime As Date = New Date(dtpAttendDate.Value.Year, dtpAttendDate.Value.Month, dtpAttendDate.Value.Day, dtpAttendTime.Value.Hour, dtpAttendTime.Value.Minute, 0)

            ' With rsTimeDiv checked the pickers are ignored and the current time, including
            ' seconds, is saved.
            If rsTimeDiv.Checked = True Then
                inputDateTime = Now
            End If

            ' One procedure serves both insert (AttendKey 0) and update. The program key and
            ' deduction are sent only for entries; exits send 0 for both. When the placeholder is
            ' selected, its key 0 is sent.
            Rslt = CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_ATTEND_INSERT", _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@AttendKey", intMemberAttendKey), _
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey), _
                                            New SqlClient.SqlParameter("@AttendType", IIf(rdoAttendType.Checked, 0, 1)), _
                                            New SqlClient.SqlParameter("@BodyTemp", txtBodyTemp.GetMoneyValue), _
                                            New SqlClient.SqlParameter("@AttendResult", txtAttendResult.Text), _
                                            New SqlClient.SqlParameter("@AttendDate", inputDateTime), _
                                            New SqlClient.SqlParameter("@ProgramKey", IIf(rdoAttendType.Checked = True, RcCode.fnCtype(cboMemberProgram.SelectedItem).fnCode(0), 0)), _
                                            New SqlClient.SqlParameter("@MinusCount", IIf(rdoAttendType.Checked = True, nudMinusCount.Value, 0)), _
                                            New SqlClient.SqlParameter("@SendSmsTF", chkSmsSendTF.Checked), _
                                            New SqlClient.SqlParameter("@Covid19CheckTF", chkCovid19CheckTF.Checked), _
                                            New SqlClient.SqlParameter("@Ask1", chkAsk1Yes.Checked), _
                                            New SqlClient.SqlParameter("@Ask2", chkAsk2Yes.Checked), _
                                            New SqlClient.SqlParameter("@Ask3", chkAsk3Yes.Checked)))


            ' Only a positive scalar counts as success. Any other value shows a generic error and
            ' leaves the form open so the user can retry.
            If Rslt > 0 Then
                If intMemberAttendKey = 0 Then
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "출입 등록(" & IIf(Me.rdoAttendType.Checked, "입장", "퇴장") & "/수동)", intMemberKey) '작업로그 추가

                    FUNC_MSGBOX.ShowMsg("출입 등록이 완료되었습니다.", MsgBoxStyle.Information)
                Else
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "출입 수정", intMemberKey) '작업로그 추가

                    FUNC_MSGBOX.ShowMsg("출입 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If
                ' Setting DialogResult closes the modal form and reports OK to the caller.
                DialogResult = DialogResult.OK
            Else
                FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This runs for every outcome once validation has passed, undoing the disabling done
            ' in fnFormValidCheck.
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' These six handlers make each Yes/No pair behave like radio buttons. Clicking an already
    ''' checked box keeps it checked, so an answered question cannot go back to unanswered.
    ''' </summary>
    Private Sub chkAsk1Yes_CheckClick(sender As Object) Handles chkAsk1Yes.CheckClick
        chkAsk1Yes.Checked = True
        chkAsk1No.Checked = False
    End Sub

    Private Sub chkAsk1No_CheckClick(sender As Object) Handles chkAsk1No.CheckClick
        chkAsk1Yes.Checked = False
        chkAsk1No.Checked = True
    End Sub

    Private Sub chkAsk2Yes_CheckClick(sender As Object) Handles chkAsk2Yes.CheckClick
        chkAsk2Yes.Checked = True
        chkAsk2No.Checked = False
    End Sub

    Private Sub chkAsk2No_CheckClick(sender As Object) Handles chkAsk2No.CheckClick
        chkAsk2Yes.Checked = False
        chkAsk2No.Checked = True
    End Sub

    Private Sub chkAsk3Yes_CheckClick(sender As Object) Handles chkAsk3Yes.CheckClick
        chkAsk3Yes.Checked = True
        chkAsk3No.Checked = False
    End Sub

    Private Sub chkAsk3No_CheckClick(sender As Object) Handles chkAsk3No.CheckClick
        chkAsk3Yes.Checked = False
        chkAsk3No.Checked = True
    End Sub

    ''' <summary>
    ''' With rsTimeDiv checked the pickers are disabled because btnOk_Click uses the current time
    ''' instead.
    ''' </summary>
    Private Sub rsTimeDiv_CheckedChanged() Handles rsTimeDiv.CheckedChanged
        dtpAttendDate.Enabled = Not rsTimeDiv.Checked
        dtpAttendTime.Enabled = Not rsTimeDiv.Checked
    End Sub

    Private Sub rdoAttendTypeIn_CheckedChanged() Handles rdoAttendType.CheckedChanged
        ' Program and coupon controls are editable only for an entry on a new record. After
        ' enabling the coupon count, sbMemberPaymentSelect may disable it again for the
        ' placeholder or for unlimited programs.
        If rdoAttendType.Checked AndAlso intMemberAttendKey = 0 Then
            cboMemberProgram.Enabled = (Me.intSeedProgramKey <= 0)
            nudMinusCount.Enabled = True

            sbMemberPaymentSelect()
        Else
            cboMemberProgram.Enabled = False
            nudMinusCount.Enabled = False

        End If
    End Sub

    Private Sub cboMemberPayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberProgram.SelectedIndexChanged
        sbMemberPaymentSelect()
    End Sub

    Private Sub sbMemberPaymentSelect()
        ' These guards cover the SelectedIndexChanged and CheckedChanged calls that fire before
        ' any item exists or is selected.
        If cboMemberProgram.Items.Count = 0 Then Return
        If cboMemberProgram.SelectedIndex = -1 Then Return

        Try

            If cboMemberProgram.fnGetSelectedKey = 0 Then
                intMemberProgramKey = 0
                nudMinusCount.Enabled = False
            Else
                Dim dw As DataRow = cboMemberProgram.fnGetSelectedRcCode.fnCodeRow
                intMemberProgramKey = dw.Item("ProgramKey")

                ' Unlimited programs deduct nothing, so the count is locked; for limited programs
                ' fnFormValidCheck still caps it at the remaining coupons.
                If CBool(dw.Item("UnlimitTF")) = True Then

                    nudMinusCount.Enabled = False
                Else
                    nudMinusCount.Enabled = True
                End If
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub chkCovid19CheckTF_CheckedChanged() Handles chkCovid19CheckTF.CheckedChanged
        pnlCovid19.Visible = chkCovid19CheckTF.Checked

        ' The form height switches between 583 and 351 so the window grows or shrinks with the
        ' screening panel.
        If chkCovid19CheckTF.Checked Then
            Me.Size = New Size(Me.Size.Width, 583)
        Else
            Me.Size = New Size(Me.Size.Width, 351)
        End If
    End Sub
End Class
