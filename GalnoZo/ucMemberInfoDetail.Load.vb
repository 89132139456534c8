' Prepares the member detail control when it first loads and resets it to an empty member. The
' Load handler sizes the base panel, sets the date filters to run from one year back to one month
' ahead, and applies the two extra-info captions. At run time it also enables the export and print
' buttons, removes tabs and reveals call buttons according to global flags, then sets
' FORM_LOAD_COMPLETE_TF. init_info clears every member field, list, calendar and status strip and
' zeroes intMemberDataKey.
Imports RiverControl
Imports System.Windows
Imports System.Windows.Forms
Imports RiverSchedule
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    Private Sub ucMemberInfoDetail_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Only the height comes from CONFIG_MEMBERINFO_BASE_SIZE; the designer width is kept.
        pnlBase.Size = New Size(pnlBase.Size.Width, My.Settings.CONFIG_MEMBERINFO_BASE_SIZE)
        ' Each bound is computed from Now separately, so a load on the 15th gives a range from the
        ' 15th a year earlier to the 15th of next month; only these four pickers get a range here.
        dtpMemberProgramDate.fnSetStartDate = Now.AddYears(-1)
        dtpMemberPaymentDate.fnSetStartDate = Now.AddYears(-1)
        dtpMemberReserveDate.fnSetStartDate = Now.AddYears(-1)
        dtpMemberInfoPoint.fnSetStartDate = Now.AddYears(-1)

        dtpMemberProgramDate.fnSetEndDate = Now.AddMonths(1)
        dtpMemberPaymentDate.fnSetEndDate = Now.AddMonths(1)
        dtpMemberReserveDate.fnSetEndDate = Now.AddMonths(1)
        dtpMemberInfoPoint.fnSetEndDate = Now.AddMonths(1)

        ' An empty name leaves the label with its designer text; a set name gets two leading
        ' spaces of padding.
        If VARS.VAR_ETC1_NAME.Length > 0 Then
            lblEtc1.Text = "  " & VARS.VAR_ETC1_NAME
        End If

        If VARS.VAR_ETC2_NAME.Length > 0 Then
            lblEtc2.Text = "  " & VARS.VAR_ETC2_NAME
        End If

        ' This block runs only at run time, not when the control is hosted in the designer.
        If Not DesignMode Then

            ' All eleven export buttons share the single VARS_EXCEL_TF flag, and all print buttons
            ' below share VARS_PRINT_TF.
            btnMemberProgramExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberPaymentExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberAttendExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberReserveExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberLockerExccel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberWearExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberCoachingExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberDelayExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberBodyExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberPointExcel.Enabled = VARS.VARS_EXCEL_TF
            btnMemberSmsExcel.Enabled = VARS.VARS_EXCEL_TF

            btnMemberProgramPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberPaymentPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberAttendPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberReservePrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberLockerPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberWearPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberCoachingPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberDelayPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberBodyPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberPointPrint.Enabled = VARS.VARS_PRINT_TF
            btnMemberSmsPrint.Enabled = VARS.VARS_PRINT_TF

            ' Disposing a tab page also removes it from its tab control, so a tab dropped here
            ' cannot be shown again without recreating it.
            If VARS.VARS_MEMBER_PROGRAM_TF = False Then
                tabMemberProgram.Dispose()
            End If

            If VARS.VARS_MEMBER_PAYMENT_TF = False Then
                tabMemberPayment.Dispose()
            End If

            ' The attendance tab follows the menu-level VARS_MENU_ATTEND_TF flag rather than a
            ' member-specific one.
            If VARS.VARS_MENU_ATTEND_TF = False Then
                tabMemberAttend.Dispose()
            End If

            If My.Settings.CONFIG_CID_USEDIV.ToUpper = "A" Or My.Settings.CONFIG_CID_USEDIV.ToUpper = "B" Or My.Settings.CONFIG_CID_USEDIV.ToUpper = "I" Then
                If InStr(Me.ParentForm.Name, "frmMemberInfo") = 0 Then
                    If VARS_CID.VAR_CID_OPEN = True Then
                        btnCallMobile1.Visible = True
                        btnCallTel.Visible = True
                        btnCallCompanyTel.Visible = True
                    End If
                End If
            End If

        End If

        ' The key box is shown to admins even at design time, since this check sits outside the
        ' DesignMode block.
        If VARS.VARS_ADMIN_TF Then
            txtMemberKey.Visible = True
        End If

        ' Set last, after every flag-driven change above has been applied.
        FORM_LOAD_COMPLETE_TF = True

    End Sub

    ''' <summary>
    ''' Any exception is caught and ignored, so a failing step ends the reset and leaves the later
    ''' controls untouched.
    ''' </summary>
    Private Sub init_info()

        Try

            ' The key is cleared first, so it is zeroed even if a later control reset fails.
            intMemberDataKey = 0

            txtMemberKey.Text = ""

            txtMemberMemo.Text = ""
            txtMemberStatus.Text = ""
            ' The status colour is reset along with its text.
            txtMemberStatus.BackColor = Color.White

            txtMemberNo.Text = ""
            txtMemberName.Text = ""
            txtGenderAge.Text = ""
            txtMemberGroup.Text = ""
            txtNickName.Text = ""
            txtUserName.Text = ""
            txtRegReason.Text = ""
            txtAdverChannel.Text = ""

            txtMobile1.Text = ""
            txtTelNum.Text = ""
            txtFaxNum.Text = ""
            ' Each action button (fax, homepage, map, calls) is disabled together with the field
            ' it acts on.
            btnFaxSend.Enabled = False

            txtEtcInfo1.Text = ""
            txtEtcInfo2.Text = ""
            txtCarInfo.Text = ""
            txtLockerInfo.Text = ""
            txtWearInfo.Text = ""

            txtMemberPoint.Text = ""
            txtCardNumber.Text = ""
            txtEmail.Text = ""
            txtHomepage.Text = ""
            btnHomepageView.Enabled = False

            txtRegDate.Text = ""
            txtEndDate.Text = ""
            txtBodyCheckDay.Text = ""
            txtProgramPeriod.Text = ""
            txtMemberPaySum.Text = ""
            txtMemberAddr.Text = ""
            btnMapView.Enabled = False

            txtBirthday.Text = ""
            txtWeddingDay.Text = ""

            txtJobName.Text = ""
            txtCompanyTitle.Text = ""
            txtJobPart.Text = ""
            txtJobPosition.Text = ""
            txtCompanyTel.Text = ""
            txtCompanyFax.Text = ""
            btnFaxSendCompany.Enabled = False
            txtCompanyAddr.Text = ""

            ' The SMS toggle's empty state is on, not off.
            txtSmsTF.SetOnOff = True
            btnCallMobile1.Enabled = False
            btnCallTel.Enabled = False
            btnCallCompanyTel.Enabled = False

            UcMemberPhoto1.fnInitMemberPhoto()
            btnDetail.Tag = 0

            txtSummaryProgramName.Text = ""
            txtSummaryProgramEndDate.Text = ""
            txtSummaryRecentPay.Text = ""
            txtSummaryUncollect.Text = ""

            ' An ImageIndex of -1 shows no image for each weekday mark.
            imgAttSun.ImageIndex = -1
            imgAttMon.ImageIndex = -1
            imgAttTue.ImageIndex = -1
            imgAttWed.ImageIndex = -1
            imgAttThu.ImageIndex = -1
            imgAttFri.ImageIndex = -1
            imgAttSat.ImageIndex = -1

            ' The attendance total shows a zero-day text rather than being left blank.
            imgAttSum.Text = "0일"


            txtSummaryTodayIn.Text = ""
            txtSummaryTodayOut.Text = ""

            txtTodayHealth.Text = ""

            ' There are ten lists plus the attendance calendar, which is cleared through
            ' fnItemClear; the ten status strips below match the ten lists.
            lvMemberInfoProgram.Items.Clear()
            lvMemberInfoPayment.Items.Clear()
            calMemberAttend.fnItemClear()
            lvMemberInfoAttend.Items.Clear()
            lvMemberInfoLocker.Items.Clear()
            lvMemberInfoWear.Items.Clear()
            lvMemberInfoCoaching.Items.Clear()
            lvMemberInfoDelay.Items.Clear()
            lvMemberInfoBody.Items.Clear()
            lvMemberInfoPoint.Items.Clear()
            lvMemberInfoSms.Items.Clear()

            stMemberInfoProgram.fnClear()
            stMemberInfoPayment.fnClear()
            stMemberInfoAttend.fnClear()
            stMemberInfoLocker.fnClear()
            stMemberInfoWear.fnClear()
            stMemberInfoCoaching.fnClear()
            stMemberInfoDelay.fnClear()
            stMemberInfoBody.fnClear()
            stMemberInfoPoint.fnClear()
            stMemberInfoSms.fnClear()

        Catch ex As Exception

        End Try

    End Sub

End Class
