''' <summary>
''' A dialog that sends a photo registration request for one member through the CS_PHOTOREQ_INSERT
''' procedure. On load it fills the sender combo, sets a default deadline, reads the logged-in
''' user's shop name into the text box, and reads the name and mobile for intMemberKey into two
''' fields. Clicking OK runs the validation, which reads those fields and controls, and then calls
''' the insert. A positive result logs the work, shows a notice and closes the dialog with OK.
''' </summary>
Public Class frmPhotoAddReq
    ''' <summary>
    ''' Must be set before the form loads, because the Load handler looks up the member by this key.
    ''' If it is left at 0, the lookup runs with key 0.
    ''' </summary>
    Public Property intMemberKey As Integer = 0

    ''' <summary>
    ''' Filled only by update_member. If it stays empty because no member row came back, validation
    ''' refuses to send.
    ''' </summary>
    Dim strMemberName As String = ""
    Dim strMemberMobile As String = ""

    Private Sub frmPhotoAddReq_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboSender.Items.Clear()
        FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "")

        ' A three-day default falls inside the window that validation accepts, which is after
        ' today and no more than 10 days ahead.
        dtpLimitDate.Value = Now.AddDays(3)

        update_shop()
        update_member()
    End Sub

    Private Sub update_shop()
        Dim drow As DataRow
        Dim strShopName As String

        Try
            Cursor = Cursors.WaitCursor

            dt = DBREQ.fnGetServerReqSelect("CS_USER_SHOPINFO_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last ShopName wins. With no rows the text box is
                ' left as it was, so an empty name is caught later by validation.
                For Each drow In dt.Rows
                    strShopName = drow("ShopName").ToString
                    txtShopName.Text = strShopName
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub update_member()
        Dim drow As DataRow

        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            If dt.Rows.Count > 0 Then
                ' As with the shop lookup, the last row wins. With no rows both fields stay empty
                ' and block sending.
                For Each drow In dt.Rows
                    strMemberName = drow("MemberName").ToString
                    strMemberMobile = drow("Mobile").ToString
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnFormValidCheck() As Boolean
        ' Controls are locked here. If this returns False, btnOk_Click unlocks them; if it returns
        ' True, the Finally block there unlocks them.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtShopName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("매장명이 설정되지 않으면 발송할 수 없습니다.", MsgBoxStyle.Exclamation)

            Return False
        End If

        If strMemberName.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("회원 이름이 없으면 발송할 수 없습니다.", MsgBoxStyle.Exclamation)

            Return False
        End If

        If strMemberMobile.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("회원 휴대폰 번호가 없으면 발송할 수 없습니다.", MsgBoxStyle.Exclamation)

            Return False
        End If

        ' Only checks that the combo has at least one entry.
        If cboSender.Items.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("등록된 발신번호가 없으면 발송할 수 없습니다.", MsgBoxStyle.Exclamation)

            Return False
        End If

        ' Time of day counts here. If it is 10:00 now, a deadline 10 days later at 09:00 passes,
        ' but one at 11:00 fails.
        If DateTime.Compare(dtpLimitDate.Value, Now.AddDays(10)) > 0 Then
            FUNC_MSGBOX.ShowMsg("등록 기간은 10일내로 설정하여 주세요.", MsgBoxStyle.Exclamation)

            Return False
        End If

        ' Today's date is rebuilt from a date-only string, so its time is midnight, and only
        ' the date part of the picker value is compared with it.
        If DateTime.Compare(dtpLimitDate.Value.Date, CDate(Now.ToString("yyyy-MM-dd"))) <= 0 Then
            FUNC_MSGBOX.ShowMsg("등록 기간은 오늘 이후로 설정하여 주세요.", MsgBoxStyle.Exclamation)

            Return False
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim intCnt As Integer

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' The procedure's scalar result is converted to Integer, and a positive value means
            ' success. MsgType is "T" when a Kakao sender key is present and "L" otherwise. Sender
            ' is the SenderNumber code of the selected combo item.
            intCnt = CInt(DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_PHOTOREQ_INSERT",
                                                New SqlClient.SqlParameter("@ProjectKey", 31),
                                                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                New SqlClient.SqlParameter("@MemberName", strMemberName),
                                                New SqlClient.SqlParameter("@MemberMobile", strMemberMobile),
                                                New SqlClient.SqlParameter("@LimitDate", dtpLimitDate.Value),
                                                New SqlClient.SqlParameter("@ShopName", txtShopName.Text),
                                                New SqlClient.SqlParameter("@Sender", RiverControl.RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString),
                                                New SqlClient.SqlParameter("@MsgType", IIf(VARS.VARS_KAKAO_SENDER_KEY.Length > 0, "T", "L"))))

            ' A zero result shows no message and leaves the dialog open.
            If intCnt > 0 Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "사진 등록 요청", intMemberKey)

                FUNC_MSGBOX.ShowMsg("사진 등록 요청 메시지가 발송되었습니다.", MsgBoxStyle.Information)

                ' Setting DialogResult closes the modal dialog and returns OK to the caller.
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs after success or an error, so the user can retry.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Cursor = Cursors.Default
        End Try
    End Sub

End Class
