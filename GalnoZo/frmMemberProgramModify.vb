' Lets the user edit one member's program and manage that program's attendance records. The
' constructor stores the keys, and on load, when a program key is given, the program row and its
' attendance list are read from the database into the controls. Each attendance add, modify or
' remove runs through an outside routine and then reloads both the program and the list. The date,
' count and unlimited controls all call sbChangeStatus, which keeps the start date no later than
' the end date and sets the status text. Save sends every control value, plus the stored product
' key, to a stored procedure and closes the dialog on success.
Imports RiverControl

Public Class frmMemberProgramModify
    Private intMemberKey As Integer = 0
    Private intMemberProgramKey As Integer = 0
    ''' <summary>
    ''' Key of the attendance row selected in the list; 0 means nothing is selected, and the modify
    ''' and remove actions refuse to run in that case.
    ''' </summary>
    Private intMemberAttendKey As Integer = 0


    ''' <summary>
    ''' Taken from the loaded program row and sent back unchanged on save, because no control on
    ''' this form edits it.
    ''' </summary>
    Private intProductKey As Integer = 0

    ''' <summary>
    ''' Stays False while loading, so dtpStartDate_ValueChanged does not push the end date forward
    ''' while the stored dates are being filled in.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean = False

    Public Sub New(ByVal InMemberKey As Integer)
        InitializeComponent()

        intMemberKey = InMemberKey
    End Sub

    ''' <summary>
    ''' Used for an existing program; with only a member key, the program key stays 0, so load reads
    ''' nothing and save sends program key 0.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer, ByVal InMemberProgramKey As Integer)
        InitializeComponent()

        intMemberKey = InMemberKey
        intMemberProgramKey = InMemberProgramKey
    End Sub

    Private Sub frmMemberProgramModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If intMemberProgramKey > 0 Then
            update_member_program()
            update_coupon()
        End If

        FORM_LOAD_COMPLETE_TF = True
    End Sub

    Private Sub update_member_program()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' If several rows come back, each one overwrites the controls, so the last row decides
            ' what is shown.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@ProgramKey", intMemberProgramKey))

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intProductKey = dr!ProductKey

                    txtProductName.Text = dr!ProductName
                    txtProductStatus.Text = dr!ProductStatus
                    dtpStartDate.Value = CDate(dr!StartDate)
                    dtpEndDate.Value = CDate(dr!EndDate)

                    ' An unlimited program shows count -1 with the box checked, and save sends
                    ' that -1 back. Setting -1 throws if the control's Minimum is above -1, and
                    ' the Catch then only reports the error.
                    If dr!UnlimitTF Then
                        nudRemainCount.Value = -1
                        chkLimitCount.Checked = True
                    Else
                        nudRemainCount.Value = CDec(dr!RemainCount)
                        chkLimitCount.Checked = False
                    End If

                    txtEtcMemo.Text = dr!EtcMemo
                    dtpRegDate.Value = CDate(dr!RegDate)

                    ' Called after all the values are set, so the status matches the loaded end
                    ' date and count.
                    sbChangeStatus()
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '횟수제 이용 내역 업데이트
    Private Sub update_coupon()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                            New SqlClient.SqlParameter("@ProgramKey", intMemberProgramKey))
            '업데이트 시작
            lvAttendCoupon.BeginUpdate()
            lvAttendCoupon.Items.Clear()
            '데이터가 있으면
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Each row gets an empty text and image index 0, and .Text is then set to the
                    ' attendance date.
                    With lvAttendCoupon.Items.Add("", 0)
                        ' Without this, the per-subitem ForeColor set for the weekday column would
                        ' be ignored.
                        .UseItemStyleForSubItems = False
                        ' Keeps the whole row on the item so the selection handler can read the
                        ' attendance key back from it.
                        .Tag = New RcCode("", dr)
                        .Text = RcUserLib.fnFormatDate(dr!AttendDate)
                        .SubItems.Add(RcUserLib.fnFormatWeekday(CDate(dr!AttendDate))).ForeColor = RcUserLib.fnFormatWeekdayColor(CDate(dr!AttendDate))
                        .SubItems.Add(RcUserLib.fnFormatDateTime(CDate(dr!AttendDate), "HH:mm"))
                        ' A use count of 0 is shown as an empty cell rather than "0".
                        If CInt(dr!UseCount) = 0 Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma((dr!UseCount).ToString))
                        End If
                        .SubItems.Add(dr!AttendResult.ToString)
                    End With
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Runs in Finally so the list repaints again even when the query or the fill fails.
            lvAttendCoupon.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' A scalar result above 0 counts as success. Anything else, including 0, shows the
            ' error message and leaves the dialog open.
            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_INSERT",
                                                          New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                          New SqlClient.SqlParameter("@ProgramKey", intMemberProgramKey),
                                                          New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                          New SqlClient.SqlParameter("@ProductKey", intProductKey),
                                                          New SqlClient.SqlParameter("@ProductStatus", txtProductStatus.Text),
                                                          New SqlClient.SqlParameter("@StartDate", dtpStartDate.Value),
                                                          New SqlClient.SqlParameter("@EndDate", dtpEndDate.Value),
                                                          New SqlClient.SqlParameter("@RemainCount", nudRemainCount.Value),
                                                          New SqlClient.SqlParameter("@UnlimitTF", chkLimitCount.Checked),
                                                          New SqlClient.SqlParameter("@RegDate", dtpRegDate.Value),
                                                          New SqlClient.SqlParameter("@EtcMemo", txtEtcMemo.Text))
            '등록 성공 및 창닫기
            If intResult > 0 Then
                fnAddWorking(WORK_UPDATE, "프로그램 수정", intMemberKey)

                ShowMsg("회원 프로그램 정보 수정이 완료되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes the form when it was shown with ShowDialog, and the
                ' caller sees OK.
                Me.DialogResult = DialogResult.OK
            Else
                ShowMsg("프로그램 정보 등록중 오류가 발생하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '출입 정보 추가
    Private Sub btnMemberAttendAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAttendAdd.Click
        ' Attendance changes can alter the remaining count and status, so both the program and the
        ' list are reloaded.
        If fnMemberAttendAdd(intMemberKey, 0, intMemberProgramKey) Then
            update_member_program()
            update_coupon()
        End If
    End Sub

    '출입정보 수정
    Private Sub btnMemberAttendModify_Click(sender As Object, e As EventArgs) Handles btnMemberAttendModify.Click
        sbMemberAttendModify()
    End Sub

    Private Sub lvMemberAttend_DoubleClick(sender As Object, e As EventArgs) Handles lvAttendCoupon.DoubleClick
        sbMemberAttendModify()
    End Sub

    ''' <summary>
    ''' The modify button and a double-click on the list both land here, so the selection check
    ''' lives in one place.
    ''' </summary>
    Private Sub sbMemberAttendModify()
        If intMemberAttendKey = 0 Then
            ShowMsg("수정할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If fnMemberAttendModify(intMemberKey, intMemberAttendKey) Then
            update_member_program()
            update_coupon()
        End If
    End Sub

    '출입정보 삭제
    Private Sub btnMemberAttendRemove_Click(sender As Object, e As EventArgs) Handles btnMemberAttendRemove.Click
        If intMemberAttendKey = 0 Then
            ShowMsg("삭제할 출입 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only an explicit No cancels; any other answer goes on to delete.
        If ShowMsg("선택한 출입 내역을 삭제하시겠습니까?" & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.No Then Exit Sub

        If fnMemberAttendRemove(intMemberAttendKey) Then
            ' Cleared before the reload so the deleted row's key cannot be used by a later modify
            ' or remove.
            intMemberAttendKey = 0

            fnAddWorking(WORK_DELETE, "회원 출입 내역 삭제", intMemberKey)

            update_member_program()
            update_coupon()
        End If
    End Sub

#Region "횟수 및 기간 설정"
    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged
        'StartDate Change
        If FORM_LOAD_COMPLETE_TF Then
            ' Moves the end date up to match the start date. For example, start 10 and end 5 give
            ' an end of 10, which fires dtpEndDate_ValueChanged and recomputes the status.
            If dtpStartDate.Value > dtpEndDate.Value Then
                dtpEndDate.Value = dtpStartDate.Value
            End If
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.ValueChanged
        sbChangeStatus()
    End Sub

    Private Sub nudRemainCount_ValueChanged(sender As Object, e As EventArgs) Handles nudRemainCount.ValueChanged
        sbChangeStatus()
    End Sub

    Private Sub chkLimitCount_CheckedChanged() Handles chkLimitCount.CheckedChanged
        ' Checked means unlimited, so the count is locked while checked.
        nudRemainCount.Enabled = Not chkLimitCount.Checked
        sbChangeStatus()
    End Sub

    Private Sub sbChangeStatus()
        ' Pulls the start date back to the end date. The start date's own handler then finds start
        ' equal to end and changes nothing, so the two handlers do not loop.
        If dtpStartDate.Value > dtpEndDate.Value Then
            dtpStartDate.Value = dtpEndDate.Value
        End If

        ' Ended when the end date is earlier than today, so a programme still runs on its last
        ' day. Only a count of exactly zero ends it by count, and only when unlimited is not
        ' checked. The unlimited marker -1, or any other negative value, leaves it running.
        If dtpEndDate.Value.Date < Today Or (nudRemainCount.Value = 0 And Not chkLimitCount.Checked) Then
            txtProductStatus.Text = "종료"
            txtProductStatus.ForeColor = Color.OrangeRed
        Else
            txtProductStatus.Text = "진행"
            txtProductStatus.ForeColor = Color.MediumSeaGreen
        End If
    End Sub
#End Region


    Private Sub lvAttendCoupon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAttendCoupon.SelectedIndexChanged
        ' Every selection change updates the key used by modify and remove.
        intMemberAttendKey = lvAttendCoupon.fnSelectKey("AttendKey")
    End Sub
End Class
