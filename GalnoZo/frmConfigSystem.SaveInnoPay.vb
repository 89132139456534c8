' Loads and saves the system-configuration dialog, whose values live in three places: per-machine
' application settings (My.Settings), database rows keyed by the logged-in user key, and the
' machine-wide Run registry key. update_info fills the controls from several stored procedures and
' from settings, and enables or disables registration buttons according to each service's stored
' status code. btnOk_Click validates the caller-ID, unregistered-number SMS, card-terminal and
' e-mail inputs first. It then writes settings, the registry and the database, in that order. The
' other handlers open web pages, open the merchant add-request dialog and reload afterwards, or
' copy the notification URL.
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports RiverControl
Imports RiverSchedule

Partial Public Class frmConfigSystem
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Runs its lookups in a fixed order, and each one overwrites the shared field dt, so only the
    ''' last result set stays in it. An exception in any step skips every later step, is reported
    ''' through fnErrorReport, and the cursor is still restored in Finally.
    ''' </summary>
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_CID_SELECT", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                ' If a procedure returns several rows, each iteration overwrites the same
                ' controls, so the last row's values are the ones shown.
                For Each row As DataRow In dt.Rows
                    ' The column value is assigned to Checked through implicit conversion, so a
                    ' DBNull here would throw and abort the rest of the load.
                    chkUnRegSmsSendTF.Checked = row.Item("UnRegSmsSendTF")
                    ' The sender is selected by the stored number under the code name
                    ' "SenderNumber". btnOk_Click reads the number back from the selected item
                    ' with that same code name.
                    cboUnRegSmsNumber.fnSetKey("SenderNumber") = row.Item("UnRegSmsNumber").ToString
                    txtUnRegSmsMessage.Text = row.Item("UnRegSmsMessage").ToString
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ETCINFO_SELECT", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' These two values are written back through GetMoneyValue in btnOk_Click and
                    ' are also copied into VARS there.
                    txtCashPerPoint.Text = row.Item("CashPerPoint")
                    txtCreditPerPoint.Text = row.Item("CreditPerPoint")
                    txtEtc1Name.Text = row.Item("Etc1Name").ToString
                    txtEtc2Name.Text = row.Item("Etc2Name").ToString
                    cboOneMonthCase.fnSetKey("") = row.Item("OneMonthCase")
                Next
            End If

            ' An empty value or "Z" leaves the ID, password and alert controls at their designer
            ' values. Any other value loads the stored credentials. For example, a stored "C"
            ' shows "Z" in the combo, yet it still fills the ID and password and sets
            ' blnKtTestLoginTF.
            If My.Settings.CONFIG_CID_USEDIV.Length = 0 Or My.Settings.CONFIG_CID_USEDIV = "Z" Then
                cboCidDiv.fnSetKey("") = "Z"
            Else
                Select Case My.Settings.CONFIG_CID_USEDIV
                    Case "A"
                        cboCidDiv.fnSetKey("") = "A"
                    Case "B"
                        cboCidDiv.fnSetKey("") = "B"
                    Case Else
                        cboCidDiv.fnSetKey("") = "Z"
                End Select
                txtCidId.Text = My.Settings.CONFIG_CID_ID
                txtCidPwd.Text = My.Settings.CONFIG_CID_PW
                chkViewAlertTF.Checked = My.Settings.CONFIG_CID_ALERT_TF
                chkViewMemberTF.Checked = My.Settings.CONFIG_CID_MEMBER_TF
                chkViewPopupTF.Checked = My.Settings.CONFIG_CID_POPUP_TF
                cboCidAlertTime.fnSetKey("") = My.Settings.CONFIG_CID_ALERT_TIME
                ' Credentials that were already saved count as verified, so btnOk_Click does not
                ' demand a new test login for code "A" unless something clears this flag.
                blnKtTestLoginTF = True
            End If

            ' This lookup goes through connection index 2 with a database-qualified procedure
            ' name. The project key 31 is the same value that btnInnoPayMerchantAddReq_Click hands
            ' to the add-request dialog.
            dt = DBCONN.fnGetExecProcSelect(2, "CO_PG..CS_MERCHANT_SELECT", New SqlClient.SqlParameter("@ProjectKey", 31), New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Only "REQ", "COM" and "REJ" are handled, and any other status leaves the
                    ' controls untouched. "COM" and the terminal status "K" further down are the
                    ' only places that enable the card-terminal controls.
                    Select Case row.Item("MerchantStatus").ToString
                        Case "REQ"
                            txtInnoPayStatus.Text = "신청"
                            txtInnoPayStatus.ForeColor = Color.DodgerBlue
                            btnInnoPayReg.Enabled = False
                            btnInnoPayMerchantAddReq.Enabled = False
                            txtInnoPayErrorText.Text = "가맹점 정보 확인중입니다. 빠른 시일내로 처리하도록 하겠습니다."
                        Case "COM"
                            txtInnoPayStatus.Text = "등록 완료"
                            txtInnoPayStatus.ForeColor = Color.MediumSeaGreen
                            btnInnoPayReg.Enabled = False
                            btnInnoPayMerchantAddReq.Enabled = False
                            txtInnoPayErrorText.Text = "이노페이 가맹점 등록이 완료되었습니다."
                            chkKsCatUseTF.Enabled = True
                            cboKsCatId.Enabled = True
                            txtKsCatIp.Enabled = True
                            txtKsCatPort.Enabled = True
                        Case "REJ"
                            txtInnoPayStatus.Text = "반려"
                            txtInnoPayStatus.ForeColor = Color.OrangeRed
                            btnInnoPayReg.Enabled = False
                            ' A rejected merchant can file a new add request, but the registration
                            ' button stays disabled.
                            btnInnoPayMerchantAddReq.Enabled = True
                            txtInnoPayErrorText.Text = "상점 정보가 확인되지 않습니다. 다른 채널을 통하여 이노페이에 가맹한 경우 별도 문의하여 주시기 바랍니다."
                    End Select
                Next
            Else
                ' With no merchant row, both the registration button and the add-request button
                ' are offered.
                txtInnoPayStatus.Text = "미등록"
                txtInnoPayStatus.ForeColor = Color.Black
                btnInnoPayReg.Enabled = True
                btnInnoPayMerchantAddReq.Enabled = True
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ERECEIPT_SELECT", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txteReceiptGreeting.Text = row.Item("eReceiptGreeting").ToString
                    txteReceiptMent.Text = row.Item("eReceiptMent").ToString
                    chkeReceiptViewMemberTF.Checked = row.Item("eReceiptViewMemberTF")
                    chkeReceiptViewServiceTF.Checked = row.Item("eReceiptViewServiceTF")
                    chkeReceiptViewPointTF.Checked = row.Item("eReceiptViewPointTF")
                Next
            Else
                ' These defaults show when the user has no receipt row yet. Pressing OK then
                ' writes them through CS_USER_ERECEIPT_UPDATE.
                txteReceiptGreeting.Text = ""
                txteReceiptMent.Text = "* 감사합니다 *"
                chkeReceiptViewMemberTF.Checked = True
                chkeReceiptViewServiceTF.Checked = True
                chkeReceiptViewPointTF.Checked = True
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RECORDON_SELECT", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Only status "A" changes the status text and buttons. Any other status keeps
                    ' their designer values, while the path on the next line is loaded either way.
                    If row.Item("RecordOnStatus") = "A" Then
                        txtRecordOnStatus.Text = "등록완료"
                        txtRecordOnStatus.ForeColor = Color.MediumSeaGreen
                        btnRecordOnApply.Enabled = False
                        btnRecordOnPath.Enabled = True
                    End If
                    txtRecordOnPath.Text = row.Item("RecordOnPath")
                Next
            Else
                txtRecordOnStatus.Text = "미등록"
                btnRecordOnApply.Enabled = True
                btnRecordOnPath.Enabled = False
                txtRecordOnPath.Text = ""
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KSCAT_SELECT", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Only "K" enables the paper-request button and the terminal controls. "A",
                    ' "D", "E" and "F" offer registration again, and "B" and "C" block it. "A"
                    ' disables the e-mail box, but the assignment after this Select re-enables it
                    ' in the same iteration, so the box ends enabled whenever a row exists.
                    Select Case row.Item("KsCatStatus")
                        Case "A"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            btnKsNetReg.Enabled = True
                            btnPrintPaperReq.Enabled = False
                            txtKsVatEmail.Enabled = False

                        Case "B"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.DodgerBlue
                            btnKsNetReg.Enabled = False
                            btnPrintPaperReq.Enabled = False

                        Case "C"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.DodgerBlue
                            btnKsNetReg.Enabled = False
                            btnPrintPaperReq.Enabled = False
                        Case "D"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.Gold
                            btnKsNetReg.Enabled = True
                            btnPrintPaperReq.Enabled = False
                        Case "E"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.OrangeRed
                            btnKsNetReg.Enabled = True
                            btnPrintPaperReq.Enabled = False
                        Case "F"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.OrangeRed
                            btnKsNetReg.Enabled = True
                            btnPrintPaperReq.Enabled = False

                        Case "K"
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                            txtKsCatStatus.ForeColor = Color.MediumSeaGreen
                            btnKsNetReg.Enabled = False
                            btnPrintPaperReq.Enabled = True
                            chkKsCatUseTF.Enabled = True
                            cboKsCatId.Enabled = True
                            txtKsCatIp.Enabled = True
                            txtKsCatPort.Enabled = True

                        ' Unknown codes set only the status text and leave the buttons as they
                        ' were.
                        Case Else
                            txtKsCatStatus.Text = row.Item("KsCatStatusText").ToString
                    End Select

                    txtKsCatErrText.Text = row.Item("KsCatErrMsg").ToString & vbCrLf & row.Item("KsCatErrDetail").ToString
                    txtKsVatEmail.Text = row.Item("KsVatEmail").ToString
                    txtKsVatEmail.Enabled = True

                    ' The terminal settings are loaded from My.Settings only when a terminal row
                    ' exists. Otherwise the controls keep their designer values.
                    chkKsCatUseTF.Checked = My.Settings.CONFIG_KSCAT_USE_TF
                    cboKsCatId.fnSetKey("") = My.Settings.CONFIG_KSCAT_ID
                    txtKsCatIp.Text = My.Settings.CONFIG_KSCAT_IP
                    txtKsCatPort.Text = My.Settings.CONFIG_KSCAT_PORT
                Next
            Else
                ' With no terminal row, registration is offered and the e-mail box stays disabled.
                ' btnOk_Click still sends whatever the box holds to CS_USER_KSCAT_UPDATE_VATEMAIL.
                btnKsNetReg.Enabled = True
                txtKsVatEmail.Enabled = False
            End If

            ' These general options come only from My.Settings and load whatever the database
            ' lookups returned.
            chkAutoStartTF.Checked = My.Settings.CONFIG_AUTO_START
            chkMainMemberListTF.Checked = My.Settings.CONFIG_MAIN_MEMBER_LIST_TF
            chkMsgBoxSoundTF.Checked = My.Settings.CONFIT_MSGBOX_SOUND_TF
            cboExcelCodePage.fnSetKey("") = My.Settings.CONFIG_EXCEL_CODEPAGE
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs first. Each failure shows a message, switches to the relevant panel ("G" for
    ''' caller ID and SMS, "P" for payment) and exits before anything is saved. Three independent
    ''' Try blocks follow: settings, registry, database. A failure in one does not stop the next,
    ''' but only a successful database block sets DialogResult to OK.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '#### 신청서 저장 체크
        If cboCidDiv.fnGetSelectedCode <> "Z" Then
            ' Code "A" needs an ID, a password and a passed test login. Any other code other than
            ' "Z" needs only the ID and the password.
            If cboCidDiv.fnGetSelectedCode = "A" Then
                If txtCidId.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("발신번호표시 연동할 KT 아이디를 입력하여 주세요." & vbCrLf & "아이디는 회선청약을 통하여 KT 통화매니저 부가서비스에 가입하여 생성할 수 있습니다.", vbExclamation)
                    ViewPnlConfig("G")
                    Exit Sub
                End If
                If txtCidPwd.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("발신번호표시 연동할 KT 비밀번호를 입력하여 주세요.", vbExclamation)
                    ViewPnlConfig("G")
                    Exit Sub
                End If
                If blnKtTestLoginTF = False Then
                    FUNC_MSGBOX.ShowMsg("테스트 로그인을 클릭하여 아이디/비밀번호를 검증하여 주세요.", vbExclamation)
                    ViewPnlConfig("G")
                    Exit Sub
                End If
            Else
                If txtCidId.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("발신번호표시 연동할 LG 아이디(전화번호)를 입력하여 주세요.", vbExclamation)
                    ViewPnlConfig("G")
                    Exit Sub
                End If
                If txtCidPwd.Text.Length = 0 Then
                    FUNC_MSGBOX.ShowMsg("발신번호표시 연동할 LG 비밀번호를 입력하여 주세요.", vbExclamation)
                    ViewPnlConfig("G")
                    Exit Sub
                End If
            End If
        End If
        ' A disabled checkbox is forced off, so UnRegSmsSendTF is saved as False whenever the
        ' feature is unavailable, whatever it showed before.
        If chkUnRegSmsSendTF.Enabled = False Then
            chkUnRegSmsSendTF.Checked = False
        End If
        If chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled = True Then
            If txtUnRegSmsMessage.Text.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("미등록 번호 수신시 전송할 메시지를 입력하여 주세요.", vbExclamation)
                ViewPnlConfig("G")
                Exit Sub
            End If
            ' Key 0 means no sender is selected. The same test at the start of the database block
            ' decides whether a number is sent.
            If cboUnRegSmsNumber.fnGetSelectedKey = 0 Then
                FUNC_MSGBOX.ShowMsg("미등록 번호 메시지 전송시의 발신번호를 선택하여 주세요.", vbExclamation)
                ViewPnlConfig("G")
                Exit Sub
            End If
        End If
        If chkKsCatUseTF.Checked And chkKsCatUseTF.Enabled = True Then
            ' Code "0" counts as no terminal chosen. The check runs only when the use box is both
            ' checked and enabled.
            If cboKsCatId.fnGetSelectedCode = "0" Then
                FUNC_MSGBOX.ShowMsg("KSNET 카드결제용 단말기를 선택하여 주세요.", vbExclamation)
                ViewPnlConfig("P")
                Exit Sub
            End If
        End If
        If txtKsVatEmail.Text.Length > 0 Then
            If txtKsVatEmail.Text.Contains("@") = False Or txtKsVatEmail.Text.Contains(".") = False Then
                FUNC_MSGBOX.ShowMsg("이메일 주소를 정확히 입력하여 주세요.", vbExclamation)
                ViewPnlConfig("P")
                Exit Sub
            End If
        End If

        Try
            ' These values only change the in-memory settings until Save below persists them.
            My.Settings.CONFIG_CID_USEDIV = cboCidDiv.fnGetSelectedCode
            My.Settings.CONFIG_CID_ID = txtCidId.Text
            ' The caller-ID password is kept only in My.Settings. The CS_USER_CID_UPDATE call
            ' below sends the ID but not the password.
            My.Settings.CONFIG_CID_PW = txtCidPwd.Text
            My.Settings.CONFIG_CID_ALERT_TF = chkViewAlertTF.Checked
            My.Settings.CONFIG_CID_MEMBER_TF = chkViewMemberTF.Checked
            My.Settings.CONFIG_CID_POPUP_TF = chkViewPopupTF.Checked
            My.Settings.CONFIG_CID_ALERT_TIME = cboCidAlertTime.fnGetSelectedKey

            ' Use is stored only when the box is both checked and enabled. A checked but disabled
            ' box, where no terminal or merchant registration is complete, saves False.
            My.Settings.CONFIG_KSCAT_USE_TF = chkKsCatUseTF.Checked And chkKsCatUseTF.Enabled
            My.Settings.CONFIG_KSCAT_ID = cboKsCatId.fnGetSelectedCode
            My.Settings.CONFIG_KSCAT_IP = txtKsCatIp.Text
            My.Settings.CONFIG_KSCAT_PORT = txtKsCatPort.Text

            My.Settings.CONFIG_AUTO_START = chkAutoStartTF.Checked
            My.Settings.CONFIG_MAIN_MEMBER_LIST_TF = chkMainMemberListTF.Checked
            My.Settings.CONFIT_MSGBOX_SOUND_TF = chkMsgBoxSoundTF.Checked
            My.Settings.CONFIG_EXCEL_CODEPAGE = cboExcelCodePage.fnGetSelectedKey

            My.Settings.Save()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

        Try
            ' This is the machine-wide Run key, and CreateSubKey opens each level if it already
            ' exists. Writing under LocalMachine can be refused without elevated rights. A
            ' failure is reported, but the autostart setting has already been saved by then.
            Using rk As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\run")
                If chkAutoStartTF.Checked Then
                    ' The Run value points at the executable in the application's startup folder.
                    rk.SetValue("GalnoZo", Application.StartupPath & "\GalnoZo.exe")
                Else
                    ' DeleteValue(name) throws when the value does not exist. Writing it first
                    ' makes the delete succeed whether or not autostart was on before.
                    rk.SetValue("GalnoZo", "")
                    rk.DeleteValue("GalnoZo")
                End If
            End Using
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Stays empty when no sender is selected, so the database receives an empty number
            ' instead of a stale one.
            Dim strUnRegSmsNumber As String = ""
            If cboUnRegSmsNumber.fnGetSelectedKey > 0 Then
                ' The number comes from the selected item's "SenderNumber" code, which is the same
                ' code update_info uses to select it.
                strUnRegSmsNumber = RiverControl.RcCode.fnCtype(cboUnRegSmsNumber.SelectedItem).fnCode("SenderNumber").ToString
            End If

            ' These updates run one after another and are not grouped in a transaction here. If
            ' one throws, the later ones and the VARS refresh are skipped, but earlier ones remain
            ' applied.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_ETCINFO_UPDATE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@Etc1Name", txtEtc1Name.Text),
                                                                  New SqlClient.SqlParameter("@Etc2Name", txtEtc2Name.Text),
                                                                  New SqlClient.SqlParameter("@CashPerPoint", txtCashPerPoint.GetMoneyValue),
                                                                  New SqlClient.SqlParameter("@CreditPerPoint", txtCreditPerPoint.GetMoneyValue),
                                                                  New SqlClient.SqlParameter("@OneMonthCase", cboOneMonthCase.fnGetSelectedKey))

            DBCONN.fnGetExecProcScalar(0, "CS_USER_KSCAT_UPDATE_VATEMAIL", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@KsVatEmail", txtKsVatEmail.Text))

            DBCONN.fnGetExecProcScalar(0, "CS_USER_ERECEIPT_UPDATE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@eReceiptGreeting", txteReceiptGreeting.Text),
                                                                  New SqlClient.SqlParameter("@eReceiptMent", txteReceiptMent.Text),
                                                                  New SqlClient.SqlParameter("@eReceiptViewMemberTF", chkeReceiptViewMemberTF.Checked),
                                                                  New SqlClient.SqlParameter("@eReceiptViewServiceTF", chkeReceiptViewServiceTF.Checked),
                                                                  New SqlClient.SqlParameter("@eReceiptViewPointTF", chkeReceiptViewPointTF.Checked))

            DBCONN.fnGetExecProcScalar(0, "CS_USER_RECORDON_UPDATE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@RecordOnPath", txtRecordOnPath.Text))

            ' The CID division is saved both to My.Settings above and to the user's database row
            ' here.
            DBCONN.fnGetExecProcScalar(0, "CS_USER_CID_UPDATE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlClient.SqlParameter("@CidDiv", cboCidDiv.fnGetSelectedCode),
                                                                  New SqlClient.SqlParameter("@CidId", txtCidId.Text),
                                                                  New SqlClient.SqlParameter("@UnRegSmsSendTF", chkUnRegSmsSendTF.Checked),
                                                                  New SqlClient.SqlParameter("@UnRegSmsNumber", strUnRegSmsNumber),
                                                                  New SqlClient.SqlParameter("@UnRegSmsMessage", txtUnRegSmsMessage.Text))

            ' The in-memory copies are refreshed only after every update has succeeded, so other
            ' screens see values that match the database.
            VARS.VAR_ETC1_NAME = txtEtc1Name.Text
            VARS.VAR_ETC2_NAME = txtEtc2Name.Text
            VARS.VAR_POINT_CASH_PER = txtCashPerPoint.GetMoneyValue
            VARS.VAR_POINT_CREDIT_PER = txtCreditPerPoint.GetMoneyValue
            VARS.VAR_ONE_MONTH_CASE = cboOneMonthCase.fnGetSelectedKey

            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "[설정] 시스템 설정 변경", 0)
            FUNC_MSGBOX.ShowMsg("설정 정보가 변경되었습니다.", vbInformation)
            ' This is reached only after every database call succeeds. When the form is shown with
            ' ShowDialog, setting it closes the dialog with OK.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnInnoPayService_Click(sender As Object, e As EventArgs) Handles btnInnoPayService.Click
        ' Opens the service information page in the user's browser.
        RiverControl.RcUserLib.fnShowWebPage("https://www.vendor.example/innopay.aspx")
    End Sub

    Private Sub btnInnoPayReg_Click(sender As Object, e As EventArgs) Handles btnInnoPayReg.Click
        ' Opens the merchant contract request page. Once the merchant status changes, update_info
        ' disables this button.
        RiverControl.RcUserLib.fnShowWebPage("https://ap.innopay.co.kr/ContractReq.ipay?reqCl=YOUR_REQCL_CODE")
    End Sub

    Private Sub btnInnoPayMerchantAddReq_Click(sender As Object, e As EventArgs) Handles btnInnoPayMerchantAddReq.Click
        Try
            ' The dialog gets the same project key 31 that update_info uses for the merchant
            ' lookup. An OK result reloads everything, so the new request status shows at once.
            With New RiverControl.frmInnoPayMerchantAddReq()
                .intProjectKey = 31
                .intUserKey = VARS.VARS_LOGIN_USER_KEY
                .strUserName = VARS.VARS_LOGIN_USER_NAME
                If .ShowDialog = DialogResult.OK Then
                    update_info()
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnInnoPayAdmin_Click(sender As Object, e As EventArgs) Handles btnInnoPayAdmin.Click
        ' Opens the merchant admin page, which is where the URL copied by btnCopy_Click is meant
        ' to be pasted.
        RiverControl.RcUserLib.fnShowWebPage("https://admin.innopay.co.kr")
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Copies the payment-notification URL exactly as the text box shows it, so the user can
        ' paste it into the merchant admin settings.
        Clipboard.SetText(txtNotiUrl.Text)
        MsgBox("결제 데이터 통보 URL이 복사되었습니다. 가맹점 관리자에 붙여넣기하여 주세요.", vbInformation)
    End Sub

End Class
