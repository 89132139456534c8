' Loads the signed-in user's account, shop, name-verification, notification, security, company and
' payment records into the My Page dialog, and saves edited account settings back. Each loader
' calls a stored procedure keyed by VARS_LOGIN_USER_KEY, reuses the shared dt table, and copies
' each returned row into controls, so if several rows come back the last row's values stay on
' screen. Saving runs fnFormValidCheck first, which disables the panel and buttons, and
' btnOk_Click re-enables them on every path. The user-info update must return a positive value
' before notification and security settings are saved and the login globals are refreshed. The
' company, shop and SMS-consent actions reload the affected section after a change.
Imports System.Data.SqlClient
Imports RiverControl
Imports RiverControl.RcUserLib
Imports RiverControl.RcCode

Partial Public Class frmConfigMyPage
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Fills five sections in a fixed order: user, shop, name verification, notifications,
    ''' security. Order matters: the name-verification section runs after the user section, so a
    ''' verified real name overwrites the UserName already placed in txtRealName.
    ''' </summary>
    Private Sub update_info()
        Try
            ' The wait cursor is restored in Finally even when a query or conversion throws; the
            ' exception goes to fnErrorReport and any sections after the failing one stay
            ' unloaded.
            Me.Cursor = Cursors.WaitCursor

            ' User 정보
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            ' With zero rows nothing is assigned, so the controls keep whatever they showed
            ' before.
            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    txtUserEmailId.Text = dr("UserEmailId").ToString()
                    txtRealName.Text = dr("UserName").ToString()
                    ' btnOk_Click strips dashes before saving, so the stored numbers are formatted
                    ' again here on every load.
                    txtUserTel.Text = RcUserLib.fnFormatPhoneNumber(dr("UserTel").ToString())
                    txtUserMobile.Text = RcUserLib.fnFormatPhoneNumber(dr("UserMobile").ToString())
                    txtUserEmail.Text = dr("UserEmail").ToString()

                    ' CInt on a DBNull column throws, which lands in the outer Catch and stops the
                    ' remaining sections.
                    RcCode.fnSetComboValue(cboUserDiv, CInt(dr("UserDivKey")), "")
                    ' fnFormValidCheck reads this selection back through fnGetSelectedKey, where
                    ' -1 counts as no region chosen.
                    cboAddrIdx.fnSetKey("") = CInt(dr("UserAddrIdx"))

                    ' dtpRegDate is a form field that takes the raw column value before it is
                    ' formatted into the text box.
                    dtpRegDate = dr("RegDate")
                    txtRegDate.Text = RcUserLib.fnFormatDate(dtpRegDate)

                    '이벤트 등록 문자 수신
                    If CBool(dr("SmsEventTF")) Then
                        ' The consent date is shown in both branches. Consent hides the agree
                        ' button and shows deny, and refusal does the reverse, so only the
                        ' opposite action is offered.
                        txtSmsEventTF.Text = RcUserLib.fnFormatDate(dr.Item("SmsEventDate")) & " 수신 동의"
                        txtSmsEventTF.ForeColor = Color.Black
                        btnSmsEventAgree.Visible = False
                        btnSmsEventDeny.Visible = True
                    Else
                        txtSmsEventTF.Text = RcUserLib.fnFormatDate(dr.Item("SmsEventDate")) & " 수신 거부"
                        txtSmsEventTF.ForeColor = Color.OrangeRed
                        btnSmsEventAgree.Visible = True
                        btnSmsEventDeny.Visible = False
                    End If
                Next
            End If
            '--------------------------------------------------------------------------------------------------
            ' Shop 정보
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SHOPINFO_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtShopName.Text = dr("ShopName").ToString()
                    txtShopIntro.Text = dr("ShopIntro").ToString()
                    txtShopTel.Text = dr("ShopTel").ToString()
                    txtShopTalk.Text = dr("ShopTalk").ToString()
                    txtShopUrl.Text = dr("ShopUrl").ToString()
                    txtShopAddress.Text = dr("ShopAddress").ToString()
                    txtShopLocationHelp.Text = dr("ShopLocationHelp").ToString()
                    ' Bank name, account and owner are joined with single spaces and trimmed, so
                    ' empty parts at either end leave no stray space; for example "", "123",
                    ' "Owner" gives "123 Owner".
                    txtBankAccount.Text = (dr("BankName").ToString() + " " + dr("BankAccount").ToString() + " " + dr("BankOwner").ToString()).Trim
                    txtShopKeyword.Text = dr("ShopKeyword").ToString()
                    txtShopImage.Text = dr("ShopImage").ToString()
                Next
            End If
            '--------------------------------------------------------------------------------------------------
            'Name 확인
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_NAMEAUTH_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            ' No row at all is treated the same as an unverified name: the global flag goes False
            ' and the verification button stays enabled.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    If CBool(dr("NameAuthTF")) Then
                        ' VARS_LOGIN_NAME_AUTH_TF is global, so this load also updates the
                        ' verified state that other forms read.
                        VARS_LOGIN_NAME_AUTH_TF = True
                        txtRealName.Text = dr("RealName").ToString
                        btnUserNameAuth.Enabled = False
                    Else
                        VARS_LOGIN_NAME_AUTH_TF = False
                        btnUserNameAuth.Enabled = True
                    End If
                Next
            Else
                VARS_LOGIN_NAME_AUTH_TF = False
                btnUserNameAuth.Enabled = True
            End If
            '--------------------------------------------------------------------------------------------------
            ' 알림 설정
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOPUSH_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Each combo is selected by the integer value of its column. The attend combo
                    ' reads PushNewAttendTF here, while btnOk_Click saves the same combo as
                    ' @PushAttendTF.
                    RcCode.fnSetComboValue(cboPushLoginTF, CInt(dr("PushLoginTF")), "")
                    RcCode.fnSetComboValue(cboPushNewMemTF, CInt(dr("PushNewMemTF")), "")
                    RcCode.fnSetComboValue(cboPushPaymentTF, CInt(dr("PushPaymentTF")), "")
                    RcCode.fnSetComboValue(cboPushAttendTF, CInt(dr("PushNewAttendTF")), "")
                    RcCode.fnSetComboValue(cboPushDelayTF, CInt(dr("PushDelayTF")), "")
                Next
            End If
            '--------------------------------------------------------------------------------------------------
            ' 보안 설정
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SECURITY_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Checkbox state mirrors the stored flag and is saved back unchanged by
                    ' btnOk_Click.
                    chkUnknownIpMobileTF.Checked = CBool(dr("UnknownIpMobileTF"))
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Loads the company section alone, so btnCompanyInfoModify_Click can refresh it without
    ''' reloading everything. It also sets the blnCompanyTF field from the row.
    ''' </summary>
    Private Sub update_company()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Company 정보
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    blnCompanyTF = dr("CompanyTF")
                    txtCompanyTitle.Text = dr("CompanyTitle").ToString()
                    txtOwnerName.Text = dr("OwnerName").ToString()
                    ' A non-empty business number is split on dashes and its first three parts
                    ' fill the three boxes, e.g. "123-45-67890" becomes 123, 45 and 67890.
                    If dr("BusinessNum").ToString().Length > 0 Then
                        txtBusinessNum1.Text = dr("BusinessNum").ToString().Split("-"c)(0)
                        txtBusinessNum2.Text = dr("BusinessNum").ToString().Split("-"c)(1)
                        txtBusinessNum3.Text = dr("BusinessNum").ToString().Split("-"c)(2)
                    End If

                    txtCompanyAddress.Text = dr("CompanyAddress").ToString()
                    txtBusinessType.Text = dr("BusinessType").ToString()
                    txtBusinessItem.Text = dr("BusinessItem").ToString()
                    txteSeroEmail.Text = dr("eSeroEmail").ToString()
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub update_payment()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(1,
                "CO_CALROFEN..CS_PAY_SELECT",
                New SqlParameter("@ProjectKey", 31),
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlParameter("@CancelTF", 0))
            ' BeginUpdate pairs with the EndUpdate in Finally, and clearing first makes each call
            ' replace the list rather than append to it.
            lvPayment.BeginUpdate()
            lvPayment.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Dim lvsi As ListViewItem

                    lvsi = lvPayment.Items.Add("", 0)
                    ' Needed for the per-sub-item ForeColor values below to show; otherwise the
                    ' item's own style covers every column.
                    lvsi.UseItemStyleForSubItems = False
                    ' The row travels with the item in its Tag, wrapped in an RcCode.
                    lvsi.Tag = New RcCode("", dr)

                    lvsi.Text = RcUserLib.fnFormatDate(dr("RegDate"))
                    ' The division colour comes from an ARGB integer stored with the row.
                    lvsi.SubItems.Add(dr("PayDivName")).ForeColor = Color.FromArgb(dr("PayTextColor"))
                    lvsi.SubItems.Add(RcUserLib.fnFormatComma(dr("ReqPrice").ToString))
                    lvsi.SubItems.Add(dr("UserName").ToString)

                    ' Every row gets eight columns: date, division, requested price, user name,
                    ' status, paid date, method and receipt. This branch covers paid or refunded
                    ' rows with a nonzero amount; the sign picks the label, so a PayPrice of -5000
                    ' shows as a refund in orange-red.
                    If (CBool(dr("PayTF")) Or CBool(dr("RefundTF"))) And CInt(dr("PayPrice")) <> 0 Then
                        If CInt(dr("PayPrice")) >= 0 Then
                            lvsi.SubItems.Add("결제 완료").ForeColor = Color.MediumSeaGreen
                        Else
                            lvsi.SubItems.Add("환불").ForeColor = Color.OrangeRed
                        End If

                        lvsi.SubItems.Add(RcUserLib.fnFormatDate(dr("PayDate")))
                        ' Four known method codes map to Korean labels for card, bank transfer,
                        ' virtual account and mobile phone; any other value, including the literal
                        ' tested below, is shown as stored.
                        Select Case dr("PayMethod").ToString
                            Case "SC0010"
                                lvsi.SubItems.Add("신용카드")

                            Case "SC0030"
                                lvsi.SubItems.Add("계좌이체")

                            Case "SC0040"
                                lvsi.SubItems.Add("가상계좌")

                            Case "SC0060"
                                lvsi.SubItems.Add("휴대폰")

                            Case Else
                                lvsi.SubItems.Add(dr("PayMethod").ToString)
                        End Select

                        '세금계산서, 현금영수증, 영수증
                        If dr("PayMethod").ToString = "무통장" Then
                            ' For the bank-deposit method the receipt column follows a priority:
                            ' tax invoice issued, then cash receipt issued, then tax invoice
                            ' requested, then cash receipt requested. If no flag is set, no
                            ' receipt sub-item is added and the row ends one column short.
                            If CBool(dr("TaxTF")) Then
                                lvsi.SubItems.Add("세금계산서 발행").ForeColor = Color.MediumSeaGreen

                            ElseIf CBool(dr("CashTF")) Then
                                lvsi.SubItems.Add("현금영수증 발행").ForeColor = Color.MediumSeaGreen

                            ElseIf CBool(dr("TaxReqTF")) Then
                                lvsi.SubItems.Add("세금계산서 요청").ForeColor = Color.OrangeRed

                            ElseIf CBool(dr("CashReqTF")) Then
                                lvsi.SubItems.Add("현금영수증 요청").ForeColor = Color.OrangeRed

                            End If

                        Else
                            ' Every other method shows an issued-receipt label chosen by sign:
                            ' payment receipt for zero or more, cancellation receipt for a
                            ' negative amount.
                            If CInt(dr("PayPrice")) >= 0 Then
                                lvsi.SubItems.Add("결제영수증 발행").ForeColor = Color.MediumSeaGreen

                            Else
                                lvsi.SubItems.Add("취소영수증 발행").ForeColor = Color.MediumSeaGreen

                            End If

                        End If
                    Else

                        ' A paid row with PayPrice 0 fails the outer test and lands here as a
                        ' service entry; the empty strings pad the row to the same eight columns
                        ' as the other branches.
                        If CBool(dr("PayTF")) And CInt(dr("PayPrice")) = 0 Then
                            lvsi.SubItems.Add("서비스").ForeColor = Color.MediumSeaGreen
                            lvsi.SubItems.Add(RcUserLib.fnFormatDate(dr("PayDate")))

                            lvsi.SubItems.Add("")
                            lvsi.SubItems.Add("")

                        ElseIf CBool(dr("CancelTF")) Then
                            ' Cancelled rows have no paid date, method or receipt, so three empty
                            ' columns follow the grey status.
                            lvsi.SubItems.Add("취소").ForeColor = Color.Gray
                            lvsi.SubItems.Add("")

                            lvsi.SubItems.Add("")
                            lvsi.SubItems.Add("")

                        Else
                            ' Anything else, such as an unpaid and uncancelled row, shows as
                            ' awaiting deposit.
                            lvsi.SubItems.Add("입금 대기").ForeColor = Color.DodgerBlue
                            lvsi.SubItems.Add("")

                            lvsi.SubItems.Add("")
                            lvsi.SubItems.Add("")

                        End If
                    End If

                    lvsi = Nothing
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            lvPayment.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Disables the panel and both buttons before checking, so the caller must re-enable them when
    ''' this returns False. Name, mobile and region are checked in that order; the first failure
    ''' shows a message, switches to panel "A" and returns False.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        Dim bln As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtRealName.Text.Length = 0 Then
            ShowMsg("이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            ViewPnlConfig("A")
            bln = False

        ElseIf txtUserMobile.Text.Length = 0 Then
            ShowMsg("휴대폰을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            ViewPnlConfig("A")
            bln = False

        ElseIf cboAddrIdx.fnGetSelectedKey = -1 Then
            ShowMsg("지역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            ViewPnlConfig("A")
            bln = False

        Else
            ' The landline is optional, but when filled it must be at least 8 characters, counted
            ' with any dashes, and pass fnValidPhoneNumber; each failure returns at once.
            If txtUserTel.Text.Length > 0 Then
                If txtUserTel.Text.Length < 8 Then
                    ShowMsg("연락처는 식별번호를 포함하여 양식에 맞추어 입력하여 주세요.", MsgBoxStyle.Exclamation)
                    ViewPnlConfig("A")
                    Return False
                ElseIf Not fnValidPhoneNumber(txtUserTel.Text) Then
                    ShowMsg("잘못된 형식의 연락처입니다.", MsgBoxStyle.Exclamation)
                    ViewPnlConfig("A")
                    Return False
                End If
            End If

            ' Test mode blocks saving even when every field is valid.
            If VARS_LOGIN_TEST_MODE_TF Then
                ShowMsg("데모 모드에서는 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
                bln = False
            Else
                bln = True
            End If

        End If

        Return bln
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The validator left the form disabled, so a failed check has to turn the controls back on
        ' before leaving.
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim iRes As Integer
            ' Dashes are stripped from both phone numbers before sending, e.g. "010-1234-5678"
            ' becomes "01012345678". A scalar result above zero counts as success.
            iRes = DBCONN.fnGetExecProcScalar(0, "CS_USER_UPDATE_USERINFO",
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlParameter("@UserName", txtRealName.Text),
                New SqlParameter("@UserTel", txtUserTel.Text.Replace("-", "")),
                New SqlParameter("@UserMobile", txtUserMobile.Text.Replace("-", "")),
                New SqlParameter("@UserEmail", txtUserEmail.Text),
                New SqlParameter("@UserDivKey", CInt(fnGetComboValue(cboUserDiv))),
                New SqlParameter("@UserAddrIdx", cboAddrIdx.fnGetSelectedKey))
            ' The notification and security updates run only after the user update succeeds, and
            ' their own results are not checked.
            If iRes > 0 Then

                ' 알림 설정
                DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOPUSH_UPDATE",
                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlParameter("@PushLoginTF", CInt(fnGetComboValue(cboPushLoginTF))),
                    New SqlParameter("@PushNewMemTF", CInt(fnGetComboValue(cboPushNewMemTF))),
                    New SqlParameter("@PushPaymentTF", CInt(fnGetComboValue(cboPushPaymentTF))),
                    New SqlParameter("@PushAttendTF", CInt(fnGetComboValue(cboPushAttendTF))),
                    New SqlParameter("@PushDelayTF", CInt(fnGetComboValue(cboPushDelayTF))))

                ' 보안 설정
                DBCONN.fnGetExecProcScalar(0, "CS_USER_SECURITY_UPDATE",
                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlParameter("@UnknownIpMobileTF", chkUnknownIpMobileTF.Checked))

                ' The globals take the text as typed, dashes included, unlike the values sent to
                ' the database.
                VARS_LOGIN_USER_NAME = txtRealName.Text
                VARS_LOGIN_USER_TEL = txtUserTel.Text
                VARS_LOGIN_USER_MOBILE = txtUserMobile.Text

                fnAddWorking(WORK_UPDATE, "[설정] 내 정보 변경", 0)

                ShowMsg("내 정보가 변경되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult to OK ends the dialog when it was opened with ShowDialog.
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            ' Runs on success, failure and exception alike, so the form is always usable again for
            ' a retry.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub btnMobileAuth_Click(sender As Object, e As EventArgs) Handles btnMobileAuth.Click
        Try
            ' The mobile box changes only when the authentication dialog returns OK, using the
            ' number it reports.
            Dim f As New RiverControl.frmMobileAuth("엔트로FIT", My.Resources.galnozo_icon)

            If f.ShowDialog() = DialogResult.OK Then
                txtUserMobile.Text = f.fnGetNumber
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub btnUserPasswordChange_Click(sender As Object, e As EventArgs) Handles btnUserPasswordChange.Click
        Try
            Dim f As New frmUserPwdModify

            f.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Consent is recorded with no confirmation prompt, unlike refusal. The message shows today's
    ''' local date, and update_info reloads the consent label and swaps the buttons.
    ''' </summary>
    Private Sub btnSmsEventModify_Click(sender As Object, e As EventArgs) Handles btnSmsEventAgree.Click
        sbSetEventSmsUpdate(True)
        ShowMsg("고객님께서 " + DateAndTime.Now.ToString("yyyy년 MM월 dd일") + "에 마케팅 정보 수신을 동의하셨습니다. 감사합니다.", MsgBoxStyle.Information)
        Call update_info()
    End Sub

    Private Sub btnSmsEventDeny_Click(sender As Object, e As EventArgs) Handles btnSmsEventDeny.Click
        ' Refusal is recorded only after the user answers Yes; any other answer leaves the setting
        ' and the screen unchanged.
        If ShowMsg("다양한 혜택, 이벤트 알림 수신을 거부하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
            sbSetEventSmsUpdate(False)
            ShowMsg("고객님께서 " + DateAndTime.Now.ToString("yyyy년 MM월 dd일") + "에 마케팅 정보 수신을 거부하셨습니다. 감사합니다.", MsgBoxStyle.Information)
            Call update_info()
        End If
    End Sub

    Private Sub btnCompanyInfoModify_Click(sender As Object, e As EventArgs) Handles btnCompanyInfoModify.Click
        Dim f As frmConfigCompanyInfo

        Try
            f = New frmConfigCompanyInfo(0)
            ' Only the company section is reloaded, and only when the company dialog reports OK.
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_company()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub


    Private Sub btnShopInfoModify_Click(sender As Object, e As EventArgs) Handles btnShopInfoModify.Click
        Dim f As frmConfigShopInfo

        Try
            f = New frmConfigShopInfo(0)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Shop fields are loaded by update_info, so an OK from the shop dialog reloads
                ' every section it fills.
                Call update_info()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub

End Class
