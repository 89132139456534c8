' Adds a point entry to one member, or edits an existing entry, and previews the member's balance
' as it would be after saving. The constructor takes a member key and a point key; a point key of
' 0 means a new entry. On load the form reads the member's details and, when editing, the stored
' entry. It then recomputes the preview whenever the amount, the add/deduct toggle or the modify
' check changes. OK runs validation, which can open a mobile authentication dialog, then makes one
' insert call with a signed amount and closes with OK when the returned Result is positive.
Imports RiverControl.RcUserLib

Public Class frmMemberPointAdd
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' 0 selects new-entry mode and any positive key selects edit mode; this switches loading,
    ''' validation, the preview formula and the result messages.
    ''' </summary>
    Dim intMemberPointKey As Integer = 0
    Dim strMemberName As String = ""
    Dim strMemberMobile As String = ""
    ''' <summary>
    ''' The member's balance as read at load time. It feeds the preview and the warning for
    ''' deducting more than the balance.
    ''' </summary>
    Dim intMemberPoint As Integer = 0
    ''' <summary>
    ''' The signed amount of the entry being edited, as stored. It stays 0 for new entries and is
    ''' backed out of the balance in the edit preview.
    ''' </summary>
    Dim intRegPoint As Integer = 0

    Public Sub New(InMemberKey As Integer, InMemberPointKey As Integer)
        InitializeComponent()
        intMemberKey = InMemberKey
        intMemberPointKey = InMemberPointKey

    End Sub

    Private Sub frmMemberPointAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The saved preference is restored first and then forced off and locked when editing, when
        ' the login is not name-authenticated, or when the SMS balance is 0.
        chkMobileAuthTF.Checked = My.Settings.OPTION_POINT_MOBILE_AUTH
        ' VB's Or does not short-circuit, so fnGetSmsMoney is called even when an earlier
        ' condition is already true.
        If intMemberPointKey > 0 Or VARS_LOGIN_NAME_AUTH_TF = False Or fnGetSmsMoney() = 0 Then
            chkMobileAuthTF.Checked = False
            chkMobileAuthTF.Enabled = False
        End If
        ' The SMS box starts from the point-plus auto-SMS setting; rsPointDiv_CheckedChanged
        ' switches it to the minus type when the direction flips.
        chkSmsSendTF.Checked = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_PLUS).UseTF
        chkSmsSendTF.Enabled = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_PLUS).UseTF

        ' The member loads before the entry so that intMemberPoint is already set when the loaded
        ' amount triggers sbPointSum.
        Call update_member()
        If intMemberPointKey > 0 Then
            Call update_point()
        End If

    End Sub

    Private Sub update_member()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' dt is shared by every query in this form, so each result is read before the next
            ' call replaces it.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL", New SqlClient.SqlParameter() {
                                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                    New SqlClient.SqlParameter("@MemberKey", intMemberKey)})

            ' If several rows come back the last one wins. With no rows the fields keep their
            ' defaults, so the balance stays 0.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    strMemberName = row("MemberName").ToString
                    strMemberMobile = row("Mobile").ToString

                    ' An empty name shows a grey placeholder instead of a blank box.
                    If row("MemberName").ToString().Length > 0 Then
                        txtMemberName.Text = row("MemberName").ToString
                        txtMemberName.ForeColor = Color.Black
                    ElseIf row("MemberName").ToString().Length = 0 Then
                        txtMemberName.Text = "(모름)"
                        txtMemberName.ForeColor = Color.LightGray
                    End If

                    txtMemberMobile.Text = fnFormatPhoneNumber(row("Mobile").ToString)

                    ' The column is converted implicitly to Integer; a value that cannot convert
                    ' throws and is reported by the Catch.
                    intMemberPoint = row("MemberPoint")
                    txtMemberPoint.Text = fnFormatComma(intMemberPoint) & "P"



                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub update_point()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_POINT_SELECT", New SqlClient.SqlParameter() {
                                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                    New SqlClient.SqlParameter("@PointKey", intMemberPointKey)})

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows

                    txtPointDepositTitle.Text = row("PointDepositTitle")
                    intRegPoint = row("MemberPoint")


                    ' The stored sign is split into a direction and a magnitude, e.g. -300 becomes
                    ' deduct with 300, and 0 is treated as add.
                    If intRegPoint > 0 Then
                        rsPointDiv.Checked = True
                        txtRegPoint.SetMoneyValue = intRegPoint
                    ElseIf intRegPoint < 0 Then
                        rsPointDiv.Checked = False
                        txtRegPoint.SetMoneyValue = intRegPoint * -1
                    Else
                        rsPointDiv.Checked = True
                        txtRegPoint.SetMoneyValue = 0
                    End If

                    txtEtcMemo.Text = row("EtcMemo")
                    dtpRegDate.Value = row("RegDate")

                    ' The modify box appears only in edit mode and starts checked, so the preview
                    ' replaces the old amount with the new one.
                    chkPointModifyTF.Visible = True
                    chkPointModifyTF.Checked = True

                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Controls are locked first. On False the caller re-enables them; on True the Finally in
    ''' btnOk_Click does.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' A zero amount is rejected before the other checks.
        If txtRegPoint.GetMoneyValue = 0 Then
            Call ShowMsg("포인트가 0입니다. 포인트를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Only deductions are checked against the loaded balance, and the user may confirm an
        ' overdraw.
        If rsPointDiv.Checked = False Then
            If txtRegPoint.GetMoneyValue > intMemberPoint Then
                If ShowMsg("회원 포인트 보다 더 많은 포인트를 입력하였습니다. 그래도 계속하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
                    Return False
                End If
            End If
        End If


        ' Authentication is asked only for new entries, a name-authenticated login, a positive SMS
        ' balance and a checked box; the dialog's result alone decides.
        If intMemberPointKey = 0 Then
            If VARS_LOGIN_NAME_AUTH_TF = True Then
                If fnGetSmsMoney() > 0 Then
                    If chkMobileAuthTF.Checked = True Then
                        Dim frmMemberAuth = New frmMemberAuth(intMemberKey)

                        If frmMemberAuth.ShowDialog = DialogResult.OK Then
                            Return True
                        Else
                            Return False

                        End If
                    End If

                End If
            End If

        End If

        Return True
    End Function


    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
        Else
            Try
                Me.Cursor = Cursors.WaitCursor

                ' The amount is signed from the direction, e.g. deducting 500 sends -500. Edits
                ' call the same procedure with a positive PointKey.
                dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_POINT_INSERT", New SqlClient.SqlParameter() {
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                        New SqlClient.SqlParameter("@PointKey", intMemberPointKey),
                                        New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                        New SqlClient.SqlParameter("@MemberPoint", IIf(rsPointDiv.Checked = True, txtRegPoint.GetMoneyValue, txtRegPoint.GetMoneyValue * -1)),
                                        New SqlClient.SqlParameter("@PointDepositTitle", txtPointDepositTitle.Text),
                                        New SqlClient.SqlParameter("@EtcMemo", txtEtcMemo.Text),
                                        New SqlClient.SqlParameter("@RegDate", dtpRegDate.Value),
                                        New SqlClient.SqlParameter("@PointModifyTF", chkPointModifyTF.Checked),
                                        New SqlClient.SqlParameter("@SendSmsTF", chkSmsSendTF.Checked)
                                        })

                Dim intResult As Integer = 0
                Dim intMemberPointSum As Integer = 0

                Dim strMsg As String = IIf(rsPointDiv.Checked = True, "적립", "사용")

                ' The last row wins. With no rows intResult stays 0, so nothing is logged and the
                ' form stays open.
                If dt.Rows.Count > 0 Then
                    For Each row As DataRow In dt.Rows
                        intResult = row("Result")
                        intMemberPointSum = row("MemberPointSum")
                    Next
                End If

                If intResult > 0 Then
                    ' The preference is saved only when the user could change the box.
                    If chkMobileAuthTF.Enabled = True Then
                        My.Settings.OPTION_POINT_MOBILE_AUTH = chkMobileAuthTF.Checked
                        My.Settings.Save()
                    End If


                    If intMemberPointKey = 0 Then
                        ' The amount is nonzero after validation, so with a positive amount a
                        ' checked direction logs an add and an unchecked one logs a deduction.
                        If (rsPointDiv.Checked = True) = (txtRegPoint.GetMoneyValue > 0) Then
                            Call fnAddWorking(WORK_INSERT, "포인트 적립", intMemberKey)
                            Call ShowMsg("포인트가 적립되었습니다.", MsgBoxStyle.Information)
                        Else
                            Call fnAddWorking(WORK_INSERT, "포인트 차감", intMemberKey)
                            Call ShowMsg("포인트가 차감되었습니다.", MsgBoxStyle.Information)
                        End If
                    Else
                        Call fnAddWorking(WORK_UPDATE, "포인트 적립 내역 수정", intMemberKey)
                        Call ShowMsg("포인트 내역이 수정되었습니다.", MsgBoxStyle.Information)

                    End If

                    ' Setting DialogResult closes the modal form and returns OK to the caller.
                    Me.DialogResult = DialogResult.OK
                End If

            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)

            Finally
                ' This runs on success as well, undoing the lock set in fnFormValidCheck.
                pnlMain.Enabled = True
                btnOk.Enabled = True
                btnCancel.Enabled = True

                Me.Cursor = Cursors.Default

            End Try
        End If


    End Sub

    ''' <summary>
    ''' Flipping direction shows or hides the minus sign, swaps the SMS type and label, and
    ''' refreshes the preview.
    ''' </summary>
    Private Sub rsPointDiv_CheckedChanged() Handles rsPointDiv.CheckedChanged
        If rsPointDiv.Checked = True Then
            txtMinus.Visible = False
        Else
            txtMinus.Visible = True
        End If

        If rsPointDiv.Checked = True Then
            chkSmsSendTF.fnGetText = "포인트 적립 알림"
            chkSmsSendTF.Checked = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_PLUS).UseTF
            chkSmsSendTF.Enabled = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_PLUS).UseTF

        Else
            chkSmsSendTF.fnGetText = "포인트 사용 알림"
            chkSmsSendTF.Checked = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_MINUS).UseTF
            chkSmsSendTF.Enabled = VARS_AUTOSMS.SMS(SMS_TYPE_POINT_MINUS).UseTF

        End If

        If intMemberPointKey = 0 Then
            If rsPointDiv.Checked = True Then
                lblMemberPointAfter.Text = "적립후 포인트"
            Else
                lblMemberPointAfter.Text = "사용후 포인트"
            End If
        Else
            lblMemberPointAfter.Text = "수정후 포인트"
        End If

        Call sbPointSum()
    End Sub

    Private Sub txtRegPoint_TextChanged(sender As Object, e As EventArgs) Handles txtRegPoint.TextChanged

        Call sbPointSum()

    End Sub

    Private Sub chkPointModifyTF_CheckedChanged() Handles chkPointModifyTF.CheckedChanged
        Call sbPointSum()
    End Sub

    ''' <summary>
    ''' For a new entry the preview is balance plus or minus amount, e.g. 1000 with a deduction of
    ''' 300 gives 700. In edit mode with modify checked, the old signed amount is removed and the
    ''' new one applied, e.g. 1000 including an old +200, changed to deduct 50, gives
    ''' 1000-200-50=750. With modify unchecked the balance is shown unchanged.
    ''' </summary>
    Private Sub sbPointSum()
        Try
            '------------------------------------------------------------------------------------------------
            Dim intPointResult As Integer = 0
            If intMemberPointKey = 0 Then
                If rsPointDiv.Checked = True Then
                    intPointResult = intMemberPoint + txtRegPoint.GetMoneyValue
                Else
                    intPointResult = intMemberPoint - txtRegPoint.GetMoneyValue
                End If
            Else
                If chkPointModifyTF.Checked = True Then
                    If rsPointDiv.Checked = True Then
                        intPointResult = intMemberPoint - intRegPoint + txtRegPoint.GetMoneyValue
                    Else
                        intPointResult = intMemberPoint - intRegPoint + (txtRegPoint.GetMoneyValue * -1)

                    End If
                Else
                    intPointResult = intMemberPoint

                End If
            End If

            txtMemberPointAfter.Text = fnFormatComma(intPointResult)


        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        End Try

    End Sub
End Class
