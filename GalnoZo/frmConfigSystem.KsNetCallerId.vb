' Event handlers for the payment-terminal and caller-ID parts of the system settings dialog. The
' terminal side chains modal dialogs into a registration wizard and a purchase-and-payment flow.
' Each step opens only when the previous dialog returns OK. The wizard ends by calling
' update_info, and the purchase ends with a payment-status query through a stored procedure. The
' caller-ID side uses the code selected in cboCidDiv ("Z", "A" or "B") to decide, in sbCidStatus,
' which fields and buttons are enabled or visible. Every "A" action first makes sure the KTPCBiz
' COM component is registered before it creates an instance.
Imports KTPCBizLib
Imports RiverControl

Partial Public Class frmConfigSystem
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Pressing Enter in the notification URL box copies its whole text to the clipboard, replacing
    ''' what was there, and then tells the user to paste it into the merchant admin page.
    ''' </summary>
    Private Sub txtNotiUrl_KeyEnter(sender As Object, e As EventArgs) Handles txtNotiUrl.KeyEnter
        Clipboard.SetText(txtNotiUrl.Text)
        MsgBox("결제 데이터 통보 URL이 복사되었습니다. 가맹점 관리자에 붙여넣기하여 주세요.", vbInformation)
    End Sub
    Private Sub btnKsNetService_Click(sender As Object, e As EventArgs) Handles btnKsNetService.Click
        Call RcUserLib.fnShowWebPage("https://www.vendor.example/payments.aspx")
    End Sub
    ''' <summary>
    ''' The registration wizard runs in this order: preview, VAN check, register, one of two
    ''' company-type forms, then finish. Any result other than OK at any step exits at once, so
    ''' later forms never open and update_info is not called.
    ''' </summary>
    Private Sub btnKsNetReg_Click(sender As Object, e As EventArgs) Handles btnKsNetReg.Click
        Try
            Dim oFrm0 As New frmKsNetPreview
            Dim intVanDiv As Integer = 0

            Select Case oFrm0.ShowDialog
                Case DialogResult.OK
                    Dim oFrm1 As New frmKsNetVanCheck
                    Select Case oFrm1.ShowDialog
                        Case DialogResult.OK
                            ' The value is read from the check dialog only after it returns OK. A
                            ' value of 2 stops the wizard with an explanatory message; any other
                            ' value goes on and is passed into the company-type form.
                            intVanDiv = oFrm1.fnGetVanDiv

                            If intVanDiv = 2 Then
                                ShowMsg("기존 KSNET 가맹점은 엔트로FIT과 연동하여 서비스를 이용할 수 없습니다. 자세한 내용은 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                            Else
                                Dim oFrm2 As New frmKsNetRegister
                                Select Case oFrm2.ShowDialog
                                    Case DialogResult.OK
                                        ' A fnGetComDiv of 0 opens frmKsNetRegComDiv1 and any
                                        ' other value opens frmKsNetRegComDiv2. Both take
                                        ' intVanDiv, and on OK both show the finish form and then
                                        ' refresh the settings through update_info.
                                        If oFrm2.fnGetComDiv = 0 Then
                                            Dim oFrm4 As New frmKsNetRegComDiv1(intVanDiv)
                                            Select Case oFrm4.ShowDialog
                                                Case DialogResult.OK
                                                    Dim oFrm3 As New frmKsNetFinish
                                                    Call oFrm3.ShowDialog()
                                                    Call update_info()
                                                Case Else
                                                    Exit Sub
                                            End Select
                                        Else
                                            Dim oFrm4 As New frmKsNetRegComDiv2(intVanDiv)
                                            Select Case oFrm4.ShowDialog
                                                Case DialogResult.OK
                                                    Dim oFrm3 As New frmKsNetFinish
                                                    Call oFrm3.ShowDialog()
                                                    Call update_info()
                                                Case Else
                                                    Exit Sub
                                            End Select
                                        End If
                                        ' This is reached only after the company-type form
                                        ' returned OK. The prompt warns that registration does not
                                        ' proceed without a terminal purchase. Yes starts the
                                        ' purchase flow by reusing btnKsNetBuy_Click through
                                        ' PerformClick.
                                        If ShowMsg("지금 단말기 구매를 진행하시겠습니까?" & vbCrLf & "(단말기 미구매시 가맹점 등록 진행이 되지 않습니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.Yes Then
                                            Call btnKsNetBuy.PerformClick()
                                        End If
                                    Case Else
                                        Exit Sub
                                End Select
                            End If
                        Case Else
                            Exit Sub
                    End Select
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the print-paper request form modally; its result is not used.
    ''' </summary>
    Private Sub btnPrintPaperReq_Click(sender As Object, e As EventArgs) Handles btnPrintPaperReq.Click
        Try
            Dim oFrm0 As New frmKsNetPrintPaperReq

            Call oFrm0.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnKsNetMyJangbu_Click(sender As Object, e As EventArgs) Handles btnKsNetMyJangbu.Click
        Call RcUserLib.fnShowWebPage("https://myjangbu.ksnet.co.kr/")
    End Sub
    ''' <summary>
    ''' The purchase flow chains three forms. frmKsNetPrinterBuy supplies the price and pay option.
    ''' frmSmsPayStep2 collects the buyer's name, mobile and email. frmSmsPayStep3 takes these, with
    ''' "ksnet" and the item label, and returns the chosen pay method and pay key.
    ''' </summary>
    Private Sub btnKsNetBuy_Click(sender As Object, e As EventArgs) Handles btnKsNetBuy.Click
        Try
            Dim oFrm0 As New frmKsNetPrinterBuy

            If oFrm0.ShowDialog = DialogResult.OK Then
                Dim oFrmS2 As New frmSmsPayStep2("")

                If oFrmS2.ShowDialog = DialogResult.OK Then
                    Dim oFrm As New frmSmsPayStep3(oFrmS2.fnGetUserName, oFrmS2.fnGetUserMobile, oFrmS2.fnGetUserEmail, "ksnet", "단말기", oFrm0.fnGetPayPrice)
                    oFrm.PayOption = oFrm0.fnGetPayOption
                    If oFrm.ShowDialog = DialogResult.OK Then
                        ' For the bank-transfer method, the account view opens with project key
                        ' 31, the buyer name and the price. No payment-status query follows on
                        ' this path.
                        If oFrm.fnGetPayMethod = "무통장" Then
                            Dim oFormB As New frmSoftMixBankView(31, oFrmS2.fnGetUserName, oFrm0.fnGetPayPrice, My.Resources.galnozo_icon_16)
                            Call oFormB.ShowDialog()
                        Else
                            Dim oFrmR As New frmSmsPayResult(oFrm.fnGetPayKey, oFrmS2.fnGetUserName, oFrmS2.fnGetUserMobile, "단말기", oFrm0.fnGetPayPrice, oFrm.fnGetPayReqUrl)
                            oFrmR.ShowDialog()

                            Try
                                Dim intPayStatus As Integer = 0

                                ' Runs after the result form closes. It asks the pay-check
                                ' procedure about project key 31 and the pay key from step 3. Any
                                ' positive scalar is reported as a completed payment; zero or a
                                ' negative value is reported as not processed.
                                intPayStatus = fnGetExecProcScalar(1, "CO_SOFTMIX..CS_PAY_SELECT_PAYCHECK", New SqlClient.SqlParameter("@ProjectKey", 31), New SqlClient.SqlParameter("@PayKey", oFrm.fnGetPayKey))

                                If intPayStatus > 0 Then
                                    FUNC_MSGBOX.ShowMsg("결제가 완료되었습니다. 감사합니다.", vbInformation)
                                Else
                                    FUNC_MSGBOX.ShowMsg("결제 처리가 되지 않았습니다.", vbInformation)
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnKsCatDownload_Click(sender As Object, e As EventArgs) Handles btnKsCatDownload.Click
        Call RcUserLib.fnShowWebPage("https://download.vendor.example:14010/setup/KSCAT_Setup.msi")
    End Sub
    Private Sub btnKsCatManual_Click(sender As Object, e As EventArgs) Handles btnKsCatManual.Click
        Call RcUserLib.fnShowWebPage("https://manual.vendor.example/KSCAT")
    End Sub
    ''' <summary>
    ''' Starts a line subscription through the COM component. The user must first confirm a monthly
    ''' paid add-on; answering No exits before any COM object is created.
    ''' </summary>
    Private Sub btnShowKtJoin_Click(sender As Object, e As EventArgs) Handles btnShowKtJoin.Click
        Try
            Dim ktLine As KTPCBizLib.IKTPCBizX

            ' An empty result from fnOcxTF is treated as the component not being registered. In
            ' that case, if the DLL exists under the startup folder's KT subfolder, regsvr32 is
            ' started on it, and availability is checked a second time below.
            If RcUserLib.fnOcxTF("KTPCBiz").Length = 0 Then
                If IO.File.Exists(Application.StartupPath & "\KT\KTOpenAPI.dll") Then
                    Process.Start("regsvr32", """" & Application.StartupPath & "\KT\KTOpenAPI.dll""")
                End If
            End If

            If RcUserLib.fnOcxTF("KTPCBiz").Length > 0 Then
                If ShowMsg("KT 회선청약은 KT의 통화매니저API 유료 부가서비스(월 4,000원)를 가입합니다." & "자세한 내용은 청약시 KT의 약관을 확인하시기 바랍니다." & Chr(13) & Chr(10) & "회선청약을 계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then Exit Sub

                ktLine = New KTPCBizX
                Call ktLine.LineJoin("YOUR_KT_API_KEY")
            Else
                Call ShowMsg("KT 발신번호표시 모듈이 설치되지 않았습니다. 프로그램을 재시작하여 주세요.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub btnShowLGU_Click(sender As Object, e As EventArgs) Handles btnShowLGU.Click
        Call RcUserLib.fnShowWebPage("http://centrex.uplus.co.kr")
    End Sub
    ''' <summary>
    ''' Checks the id first and then the password, focusing the first empty box and exiting. After
    ''' that, only code "A" has a login branch; any other selected code does nothing more.
    ''' </summary>
    Private Sub btnTestLogin_Click(sender As Object, e As EventArgs) Handles btnTestLogin.Click
        If txtCidId.Text.Length = 0 Then
            Call ShowMsg("아이디를 입력하여 주세요. 아이디가 없으면, 회선청약을 클릭하여 아이디를 발급할 수 있습니다.", MsgBoxStyle.Exclamation)
            txtCidId.Focus()
            Exit Sub
        End If
        If txtCidPwd.Text.Length = 0 Then
            Call ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCidPwd.Focus()
            Exit Sub
        End If

        Select Case cboCidDiv.fnGetSelectedCode
            Case "A"
                Try
                    Dim ktLine As KTPCBizLib.IKTPCBizX
                    Dim intResult As Integer

                    If RcUserLib.fnOcxTF("KTPCBiz").Length = 0 Then
                        If IO.File.Exists(Application.StartupPath & "\KT\KTOpenAPI.dll") Then
                            Process.Start("regsvr32", """" & Application.StartupPath & "\KT\KTOpenAPI.dll""")
                        End If
                    End If

                    If RcUserLib.fnOcxTF("KTPCBiz").Length > 0 Then
                        Me.Cursor = Cursors.WaitCursor
                        ktLine = New KTPCBizX
                        ' Login returns a numeric status code; only 200 counts as success.
                        intResult = ktLine.Login(1, "YOUR_KT_API_KEY", txtCidId.Text, txtCidPwd.Text)

                        ' On success the code sets blnKtTestLoginTF, calls fnCidLogin with an
                        ' empty string, shows a confirmation and then logs out. The test leaves no
                        ' open session behind.
                        If intResult = 200 Then
                            blnKtTestLoginTF = True
                            Call fnCidLogin("")
                            Call ShowMsg("로그인에 성공하였습니다.", MsgBoxStyle.Information)
                            ktLine.Logout()
                        Else
                            Dim strError As String = ""
                            ' Maps each failure code to a readable reason; any unlisted code gets
                            ' the generic failure text. For example, 405 becomes the
                            ' wrong-password text. That text is written to the work log, passed to
                            ' fnCidLogin and shown to the user, and then both credential boxes are
                            ' cleared.
                            Select Case intResult
                                Case 301 : strError = "다른 위치에서 로그인 중"
                                Case 401 : strError = "미등록 아이디"
                                Case 402 : strError = "비밀번호 오류 횟수 초과"
                                Case 405 : strError = "비밀번호 오류"
                                Case 407 : strError = "접속 IP 오류"
                                Case 408 : strError = "미등록 PC"
                                Case 1000 : strError = "이미 로그인"
                                Case 1001 : strError = "서버 타입 에러"

                                Case 1502 : strError = "협정 만료일 지남"
                                Case 1503 : strError = "인증키 유효기간 지남"
                                Case 1504 : strError = "인증키 비활성"
                                Case 1505 : strError = "인증키 타입이 틀림"
                                Case 1506, 1507 : strError = "잘못된 인증키 타입"
                                Case Else : strError = "기타 요청 실패"
                            End Select
                            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "[설정] KT 테스트 로그인 실패(" & strError & ")", 0)
                            Call fnCidLogin(strError)

                            ' Code 301 means a session is already active elsewhere. On Yes, the
                            ' code kicks that session out and runs this handler again through
                            ' PerformClick. It then exits before the boxes are cleared, so the
                            ' retry reads the same id and password. On No, no message is shown and
                            ' the boxes are cleared.
                            If intResult = 301 Then
                                If ShowMsg("다른 PC에서 로그인 중이거나 이전에 로그인한 세션이 정상 종료되지 않았습니다. 강제 로그아웃을 진행하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
                                    ktLine.LoginKickOut()
                                    Call btnTestLogin.PerformClick()
                                    Exit Sub
                                End If
                            Else
                                Call ShowMsg("로그인을 할 수 없습니다." & Chr(13) & Chr(10) & "(" & strError & ")", MsgBoxStyle.Exclamation)
                            End If

                            txtCidId.Text = ""
                            txtCidPwd.Text = ""
                        End If
                    Else
                        Call ShowMsg("KT 발신번호표시 모듈이 설치되지 않았습니다. 프로그램을 재시작하여 주세요.", MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    Call fnErrorReport(Text, ex)
                Finally
                    ' Restores the normal cursor on every path, including the exit after a retry
                    ' and any reported exception.
                    Me.Cursor = Cursors.Default
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Registers the component if needed, the same way as the other "A" actions, and then opens the
    ''' password-finding flow with argument 1.
    ''' </summary>
    Private Sub btnKtPwdFind_Click(sender As Object, e As EventArgs) Handles btnKtPwdFind.Click
        Try
            Dim ktLine As KTPCBizLib.IKTPCBizX

            If RcUserLib.fnOcxTF("KTPCBiz").Length = 0 Then
                If IO.File.Exists(Application.StartupPath & "\KT\KTOpenAPI.dll") Then
                    Process.Start("regsvr32", """" & Application.StartupPath & "\KT\KTOpenAPI.dll""")
                End If
            End If

            If RcUserLib.fnOcxTF("KTPCBiz").Length > 0 Then
                ktLine = New KTPCBizX
                Call ktLine.FindPasswdEx(1)
            Else
                Call ShowMsg("KT 발신번호표시 모듈이 설치되지 않았습니다. 프로그램을 재시작하여 주세요.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub btnRecordOnService_Click(sender As Object, e As EventArgs) Handles btnRecordOnService.Click
        Call RcUserLib.fnShowWebPage("https://blog.vendor.example/record-on")
    End Sub
    Private Sub btnRecordOnApply_Click(sender As Object, e As EventArgs) Handles btnRecordOnApply.Click
        Try
            ' Opens the contact request form with arguments 1 and 31, the logged-in user key and
            ' this dialog's icon.
            Dim oFrm As New frmStoreContactAdd(1, 31, VARS_LOGIN_USER_KEY, Me.Icon)

            Call oFrm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Puts the folder the user picks into the recording path box. Cancelling leaves the existing
    ''' path unchanged.
    ''' </summary>
    Private Sub btnRecordOnPath_Click(sender As Object, e As EventArgs) Handles btnRecordOnPath.Click
        Try
            Dim oFD As New FolderBrowserDialog

            If oFD.ShowDialog = DialogResult.OK Then
                txtRecordOnPath.Text = oFD.SelectedPath
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub cboKsCatId_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKsCatId.SelectedIndexChanged
        ' A selected key of 0 clears the model text. Otherwise the text is built from the selected
        ' RcCode. For example, model "ABC" with PrintTF true gives "ABC (영수증 출력 가능)", and with
        ' PrintTF false it ends in "불가능".
        If cboKsCatId.fnGetSelectedKey = 0 Then
            txtKaCatModel.Text = ""
        Else
            Dim oW As RcCode

            oW = cboKsCatId.fnGetSelectedRcCode
            txtKaCatModel.Text = String.Format("{0} (영수증 출력 {1})", oW.fnCode("KsCatModel"), IIf(oW.fnCode("PrintTF"), "가능", "불가능"))
            oW = Nothing
        End If
    End Sub
    Private Sub cboCidDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCidDiv.SelectedIndexChanged
        Call sbCidStatus()
    End Sub
    ''' <summary>
    ''' Called on every provider change, so the id and password are always cleared when switching.
    ''' Code "Z" disables the credential boxes and the four option checkboxes, and any other code
    ''' enables them. Next, all four provider buttons are hidden and only those for "A" or "B" are
    ''' shown again. Any other code keeps its previous label text.
    ''' </summary>
    Private Sub sbCidStatus()
        txtCidId.Text = ""
        txtCidPwd.Text = ""

        If cboCidDiv.fnGetSelectedCode = "Z" Then
            lblCidId.Text = "아이디"
            lblCidPwd.Text = "비밀번호"
            txtCidHelp.Text = ""
            txtCidId.Enabled = False
            txtCidPwd.Enabled = False
            chkViewAlertTF.Enabled = False
            chkViewMemberTF.Enabled = False
            chkViewPopupTF.Enabled = False
            chkUnRegSmsSendTF.Enabled = False
        Else
            txtCidId.Enabled = True
            txtCidPwd.Enabled = True
            chkViewAlertTF.Enabled = True
            chkViewMemberTF.Enabled = True
            chkViewPopupTF.Enabled = True
            chkUnRegSmsSendTF.Enabled = True
        End If

        btnShowKtJoin.Visible = False
        btnTestLogin.Visible = False
        btnKtPwdFind.Visible = False
        btnShowLGU.Visible = False
        Select Case cboCidDiv.fnGetSelectedCode
            Case "A"
                lblCidId.Text = "KT 아이디"
                lblCidPwd.Text = "KT 비밀번호"
                btnShowKtJoin.Visible = True
                btnTestLogin.Visible = True
                btnKtPwdFind.Visible = True
                ' Choosing "A" resets the test-login flag, so a new successful test login is
                ' needed to set it again.
                blnKtTestLoginTF = False

                txtCidHelp.Text = "기존 KT의 ""통화매니저""를 사용중인 고객님은 KT 고객센터로 연락하셔서 ""통화매니저""를 해지하고, ""통화매니저API""를 가입해 주셔야 합니다. (PC 청약 불가)" & vbCrLf & vbCrLf & "CP코드 : 70040  /  솔루션코드 : 11"
            Case "B"
                lblCidId.Text = "LG 아이디"
                lblCidPwd.Text = "LG 비밀번호"
                btnShowLGU.Visible = True
                txtCidHelp.Text = "LG U+는 기업형 상품 고급형센트릭스 가입자만 발신 연동이 가능합니다. (일반형 연동 불가, DCS 미지원) "
        End Select
        ' The message and sender-number controls are enabled only when the unregistered-SMS box is
        ' both checked and enabled. Under "Z" they are therefore disabled whatever the check
        ' state. The image controls are updated only by the CheckedChanged handler below.
        txtUnRegSmsMessage.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
        cboUnRegSmsNumber.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
    End Sub
    Private Sub btnUnRegSmsImage_Click(sender As Object, e As EventArgs) Handles btnUnRegSmsImage.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtUnRegSmsImage.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Enables all four dependent SMS controls only when the checkbox is both checked and enabled;
    ''' otherwise all four are disabled.
    ''' </summary>
    Private Sub chkUnRegSmsSendTF_CheckedChanged() Handles chkUnRegSmsSendTF.CheckedChanged
        txtUnRegSmsMessage.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
        cboUnRegSmsNumber.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
        txtUnRegSmsImage.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
        btnUnRegSmsImage.Enabled = (chkUnRegSmsSendTF.Checked And chkUnRegSmsSendTF.Enabled)
    End Sub
    ''' <summary>
    ''' Unchecking the member option first clears and then disables the service and point options,
    ''' so neither can stay checked while the member option is off. Checking it only re-enables them
    ''' and leaves them unchecked.
    ''' </summary>
    Private Sub chkeReceiptViewMemberTF_CheckedChanged() Handles chkeReceiptViewMemberTF.CheckedChanged
        If chkeReceiptViewMemberTF.Checked = True Then
            chkeReceiptViewServiceTF.Enabled = True
            chkeReceiptViewPointTF.Enabled = True
        Else
            chkeReceiptViewServiceTF.Checked = False
            chkeReceiptViewPointTF.Checked = False

            chkeReceiptViewServiceTF.Enabled = False
            chkeReceiptViewPointTF.Enabled = False
        End If
    End Sub

End Class
