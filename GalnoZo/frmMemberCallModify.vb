''' <summary>
''' Dialog for viewing and editing one call-history entry of a member, identified by the member key
''' and call key passed to the constructor. On load it fills the receiving-user combo box, then
''' reads the entry through CS_MEMBER_CALL_SELECT and shows it in the controls. OK sends the request
''' flag, spam flag, receiving user and memo to CS_MEMBER_CALL_UPDATE, logs the change against the
''' member key and closes with DialogResult.OK. SMS entries are shown read-only, and their OK button
''' is hidden.
''' </summary>
Public Class frmMemberCallModify

    Dim intMemberKey As Integer = 0
    Dim intMemberCallKey As Integer = 0

    Public Sub New(ByVal MemberKey As Integer, ByVal MemberCallKey As Integer)
        InitializeComponent()

        intMemberKey = MemberKey
        intMemberCallKey = MemberCallKey
    End Sub

    Private Sub frmMemberCallModify_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The combo box is filled before update_call runs, so a stored receiving-user name set
        ' later lands on a populated list.
        fnSetAutoComboLoginUserName(cboRcvUserName, "미지정")

        update_call()
    End Sub

    Private Sub update_call()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetExecProcSelect(0, "CS_MEMBER_CALL_SELECT", New SqlClient.SqlParameter() {
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                     New SqlClient.SqlParameter("@CallKey", intMemberCallKey)
                                     })

            ' Every returned row is written to the same controls, so if several rows came back,
            ' the last one's values would be shown.
            If dt.Rows.Count > 0 Then

                For Each row As DataRow In dt.Rows

                    ' SmsTF is tested before ReceiveTF, so an SMS entry is labelled as a message
                    ' even when it is also flagged as received. Flags are converted implicitly to
                    ' Boolean, and a conversion failure ends up in the Catch below.
                    If row("SmsTF") Then

                        txtReceiverDiv.Text = "문자"
                        txtReceiverDiv.ForeColor = Color.MediumSeaGreen
                        txtCallEtcMemo.ReadOnly = True
                        chkCallReqTF.Enabled = False
                        chkCallSpamTF.Enabled = False

                        btnOk.Text = "답장"
                        ' Hiding OK together with the read-only memo and disabled checkboxes
                        ' leaves no way to save an SMS entry from this dialog.
                        btnOk.Visible = False

                    ElseIf row("ReceiveTF") Then

                        txtReceiverDiv.Text = "수신"
                        txtReceiverDiv.ForeColor = Color.OrangeRed

                    Else

                        txtReceiverDiv.Text = "발신"
                        txtReceiverDiv.ForeColor = Color.DodgerBlue

                    End If

                    txtCallDate.Text = row("RegDate").ToString()

                    If row("MobileTF") Then

                        txtMobileDiv.Text = "모바일"

                    Else

                        txtMobileDiv.Text = "PC"

                    End If

                    txtPhoneNumber.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(row("PhoneNumber").ToString())

                    txtRcvTelNumber.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(row("RcvTelNumber").ToString())

                    chkCallReqTF.Checked = row("CallReqTF")

                    chkCallSpamTF.Checked = row("CallSpamTF")

                    ' An empty name keeps the combo box's default entry instead of blanking it.
                    If row("RcvUserName").ToString.Length > 0 Then

                        cboRcvUserName.Text = row("RcvUserName").ToString

                    End If

                    txtCallEtcMemo.Text = row("CallEtcMemo").ToString()
                Next

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Disables the panel and both buttons so the dialog cannot be submitted twice while the update
    ''' runs; it returns True.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean

        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If Not fnFormValidCheck() Then

            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The stored procedure's scalar result is treated as success only when it is greater
            ' than zero.
            Dim MemberRemarkKey As Integer = fnGetExecProcScalar(0, "CS_MEMBER_CALL_UPDATE", New SqlClient.SqlParameter() {
                                                  New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                  New SqlClient.SqlParameter("@CallKey", intMemberCallKey),
                                                  New SqlClient.SqlParameter("@CallReqTF", chkCallReqTF.Checked),
                                                  New SqlClient.SqlParameter("@CallSpamTF", chkCallSpamTF.Checked),
                                                  New SqlClient.SqlParameter("@RcvUserName", RiverControl.RcCode.fnGetComboTextValue(cboRcvUserName)),
                                                  New SqlClient.SqlParameter("@CallEtcMemo", txtCallEtcMemo.Text)
                                                  })

            If MemberRemarkKey > 0 Then

                fnAddWorking(WORK_UPDATE, "통화 내역 수정", intMemberKey)

                ShowMsg("통화 내역이 수정되었습니다.", MsgBoxStyle.Information)

                ' Setting DialogResult closes a dialog shown modally and tells the caller that the
                ' entry changed.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally

            ' Controls are re-enabled in Finally, so the dialog is usable again after a failed
            ' update or an exception.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
