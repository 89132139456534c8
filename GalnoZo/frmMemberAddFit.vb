Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' 회원 등록. OK-dialog: the caller reads fnGetMemberKey and, when a first program was chosen,
''' fnGetMemberProgramKey (FUNC_MEMBER.fnMemberAdd). frmMemberModify is the same form in edit mode.
''' </summary>
Public Class frmMemberAddFit

    ''' <summary>0 = new member; above 0 = the member being edited.</summary>
    Protected intMemberKey As Integer = 0
    ''' <summary>
    ''' The key of the first program registered together with the member. It stays 0 when no program
    ''' was chosen or the insert failed.
    ''' </summary>
    Private intMemberProgramKey As Integer = 0
    ''' <summary>
    ''' The phone number handed to the public constructor, shown formatted on Load.
    ''' </summary>
    Private strSeedPhone As String = ""
    ''' <summary>
    ''' The card number as last loaded or saved. fnSaveMember compares the text box against it to
    ''' decide whether a card row is needed.
    ''' </summary>
    Private strCardNumber As String = ""

    ''' <summary>The first program picked through frmMemberProgramAdd without a member (key 0 = none).</summary>
    Private fProgram As frmMemberProgramAdd = Nothing
    ''' <summary>
    ''' Copied from fProgram after OK; 0 means no first program is registered.
    ''' </summary>
    Private intProductKey As Integer = 0

    ''' <summary>
    ''' New-member constructor: intMemberKey stays 0, so Load does not call update_info.
    ''' </summary>
    Public Sub New(strPhoneNumber As String)
        InitializeComponent()
        strSeedPhone = strPhoneNumber
    End Sub

    ''' <summary>
    ''' Sets the member key before Load, so Load fills the form through update_info.
    ''' </summary>
    Protected Sub New(MemberKey As Integer, blnModifyTF As Boolean)
        InitializeComponent()
        intMemberKey = MemberKey
    End Sub

    ''' <summary>
    ''' For a new member this is set by the insert or by the duplicate dialog's choice.
    ''' </summary>
    Public ReadOnly Property fnGetMemberKey As Integer
        Get
            Return intMemberKey
        End Get
    End Property

    Public ReadOnly Property fnGetMemberProgramKey As Integer
        Get
            Return intMemberProgramKey
        End Get
    End Property

    Private Sub frmMemberAddFit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboGender(cboGender, "성별")
        FUNC_COMBO.fnSetAutoComboAgeRange(cboAgeRange, "연령대 선택")
        FUNC_COMBO.fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboUserName, "미지정")
        FUNC_COMBO.fnSetAutoComboRegReason(cboRegReason, "운동 목적")
        FUNC_COMBO.fnSetAutoComboAdverChannel(cboAdverChannel, "유입 경로")
        If VARS.VAR_ETC1_NAME.Length > 0 Then txtEtcInfo1.Parent.Controls.OfType(Of Label).First(Function(l) l.Text = "기타1").Text = VARS.VAR_ETC1_NAME
        If VARS.VAR_ETC2_NAME.Length > 0 Then txtEtcInfo2.Parent.Controls.OfType(Of Label).First(Function(l) l.Text = "기타2").Text = VARS.VAR_ETC2_NAME

        ' In edit mode update_info later overwrites this with the stored mobile.
        txtMobile.Text = RcUserLib.fnFormatPhoneNumber(strSeedPhone)

        ' The combos are filled first so that update_info can select values in them.
        If intMemberKey > 0 Then Call update_info()
    End Sub

    ''' <summary>
    ''' Edit mode: fills every field from CS_MEMBER_SELECT_DETAIL. Combos that the detail returns as
    ''' names (group, coach, reason, channel) are matched by their text.
    ''' </summary>
    Friend Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberKey", intMemberKey))
            ' One detail row is expected. With none, every field keeps its default.
            For Each r As DataRow In dt.Rows
                txtMemberNo.Text = r("MemberNo").ToString
                txtMemberName.Text = r("MemberName").ToString
                txtMobile.Text = RcUserLib.fnFormatPhoneNumber(r("Mobile").ToString)
                txtNickName.Text = r("NickName").ToString
                ' A stored Gender of 0 or 1 is kept, and any other value selects key "-1".
                cboGender.fnSetKey("") = CStr(IIf(CInt(r("Gender")) = 0 Or CInt(r("Gender")) = 1, r("Gender"), -1))
                cboAgeRange.fnSetKey("") = r("AgeRange").ToString
                ' The group, coach, reason and channel are matched by text; a name missing from
                ' the combo leaves its current selection.
                sbSelectText(cboMemberGroup, r("GroupName").ToString)
                sbSelectText(cboUserName, r("UserName").ToString)
                sbSelectText(cboRegReason, r("RegReason").ToString)
                sbSelectText(cboAdverChannel, r("AdverChannel").ToString)
                dtpRegDate.Value = CDate(r("RegDate"))
                ' A DBNull BodyCheckDay leaves the picker unchecked, so saving sends DBNull back.
                dtpBodyCheckDay.Checked = Not IsDBNull(r("BodyCheckDay"))
                If dtpBodyCheckDay.Checked Then dtpBodyCheckDay.Value = CDate(r("BodyCheckDay"))
                ' Kept so fnSaveMember adds a card row only when the number is changed.
                strCardNumber = r("CardNumber").ToString
                txtCardNumber.Text = strCardNumber
                chkSmsTF.Checked = CBool(r("SmsTF"))
                txtTelNum.Text = r("TelNum").ToString
                txtFaxNum.Text = r("FaxNum").ToString
                txtEmail.Text = r("Email").ToString
                txtHomepage.Text = r("Homepage").ToString
                txtMemberZip.Text = r("MemberZip").ToString
                txtMemberAddr.Text = r("MemberAddr").ToString
                ' The dates are stored as separate year, month and day numbers; a 0 in any of them
                ' leaves the picker unchecked.
                sbSetDay(dtpBirthday, r("BirthYear"), r("BirthMonth"), r("BirthDay"))
                sbSetDay(dtpWeddingDay, r("WeddingYear"), r("WeddingMonth"), r("WeddingDay"))
                txtCarName.Text = r("CarName").ToString
                txtCarNumber.Text = r("CarNumber").ToString
                txtEtcInfo1.Text = r("EtcInfo1").ToString
                txtEtcInfo2.Text = r("EtcInfo2").ToString
                txtJobName.Text = r("JobName").ToString
                txtCompanyTitle.Text = r("CompanyTitle").ToString
                txtJobPart.Text = r("JobPart").ToString
                txtJobPosition.Text = r("JobPosition").ToString
                txtCompanyTel.Text = r("CompanyTel").ToString
                txtCompanyFax.Text = r("CompanyFax").ToString
                txtCompanyAddr.Text = r("CompanyAddr").ToString
                ' Each Lf becomes CrLf, and then a Cr followed by the new CrLf collapses back, so
                ' "a" CrLf "b" Lf "c" ends up with a CrLf before both b and c.
                txtEtcMemo.Text = r("EtcMemo").ToString.Replace(ControlChars.Lf, ControlChars.CrLf).Replace(ControlChars.Cr & ControlChars.CrLf, ControlChars.CrLf)
            Next
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub sbSelectText(cbo As ComboBox, strText As String)
        ' FindStringExact matches the whole text without regard to case and returns -1 when
        ' nothing matches, which leaves the selection unchanged.
        Dim idx As Integer = cbo.FindStringExact(strText)
        If idx >= 0 Then cbo.SelectedIndex = idx
    End Sub

    Private Sub sbSetDay(dtp As DateTimePicker, y As Object, m As Object, d As Object)
        dtp.Checked = CInt(y) > 0 And CInt(m) > 0 And CInt(d) > 0
        If dtp.Checked Then dtp.Value = New Date(CInt(y), CInt(m), CInt(d))
    End Sub

    Private Sub btnProgramSelect_Click(sender As Object, e As EventArgs) Handles btnProgramSelect.Click
        Try
            ' The form is created once and reused, so reopening it shows the previous choice.
            ' fnSaveProgram later reads its start date, name and SMS flag.
            If fProgram Is Nothing Then fProgram = New frmMemberProgramAdd
            If fProgram.ShowDialog() = DialogResult.OK Then
                ' Only an OK result replaces the product; cancelling keeps the earlier choice.
                intProductKey = fProgram.fnGetProductKey
                lblProgramDesc.Text = fProgram.txtProgramName.Text & vbCrLf & RcUserLib.fnFormatDate(fProgram.dtpStartDate.Value) & " 시작"
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The name is the only required field.
        If txtMemberName.Text.Trim.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("회원 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtMemberName.Focus()
            Exit Sub
        End If

        ' A new member whose name and mobile match an existing one is offered to the user first:
        ' picking the existing member uses that key instead of registering a second record.
        If intMemberKey = 0 AndAlso fnGetDuplicateCount() > 0 Then
            ' The mobile is passed without dashes, the same form the duplicate query and the save
            ' use.
            Dim dlgDupli As New frmMemberDupliCheck(txtMemberName.Text.Trim, txtMobile.Text.Replace("-", ""))
            If dlgDupli.ShowDialog() = DialogResult.OK Then
                ' Choosing an existing member skips the insert and the card save entirely. Only
                ' the first program, if one was chosen, is attached to that member.
                intMemberKey = dlgDupli.fnGetMemberKey
                If intProductKey > 0 Then intMemberProgramKey = fnSaveProgram()
                Me.DialogResult = DialogResult.OK
                Exit Sub
            End If
        End If

        ' The controls stay disabled while saving, and the Finally enables them again on every
        ' path.
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False
        Try
            ' Captured before saving because fnSaveMember replaces a 0 key with the new key.
            Dim blnNewTF As Boolean = (intMemberKey = 0)
            Dim intResult As Integer = fnSaveMember()
            If intResult > 0 Then
                If blnNewTF Then
                    FUNC_MSGBOX.ShowMsg("회원 등록이 완료되었습니다.", MsgBoxStyle.Information)
                Else
                    FUNC_MSGBOX.ShowMsg("회원 정보 수정이 완료되었습니다.", MsgBoxStyle.Information)
                End If
                ' Shown modeless (after 창 고정) there is no dialog result to return, so the form
                ' just closes.
                If Me.Modal Then Me.DialogResult = DialogResult.OK Else Me.Close()
            ElseIf intResult = -1 Then
                ' The result codes come from fnSaveMember: -1 means the number is in use, -2 means
                ' the limit is reached, and 0 or any other value means the save failed or threw.
                FUNC_MSGBOX.ShowMsg("이미 사용중인 회원 번호입니다.", MsgBoxStyle.Exclamation)
            ElseIf intResult = -2 Then
                FUNC_MSGBOX.ShowMsg("등록할 수 있는 회원 수를 모두 사용하였습니다. 회원 제한 해제를 신청하여 주세요.", MsgBoxStyle.Exclamation)
            Else
                FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Finally
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
        End Try
    End Sub

    ''' <summary>Rows of CS_MEMBER_SELECT_DUPLICATE for the typed name and mobile.</summary>
    Private Function fnGetDuplicateCount() As Integer
        ' Only the row count is used, and any row at all opens the duplicate dialog.
        Return DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DUPLICATE",
                                          New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                          New SqlParameter("@MemberName", txtMemberName.Text.Trim),
                                          New SqlParameter("@MemberMobile", txtMobile.Text.Replace("-", ""))).Rows.Count
    End Function

    ''' <summary>
    ''' Inserts (key 0, CS_MEMBER_INSERT, returns the new key) or updates (CS_MEMBER_UPDATE) the
    ''' member, then its card and, for a new member, the chosen first program. Returns the
    ''' procedure's result: above 0 on success, -1 for a member number already in use, -2 when the
    ''' account's member limit is reached.
    ''' </summary>
    Friend Function fnSaveMember() As Integer
        Dim intResult As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The parameter order matters for the update path, which puts @MemberKey at index 1,
            ' right after @UserKey.
            Dim lstParam As New List(Of SqlParameter) From {
                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlParameter("@MemberNo", txtMemberNo.Text.Trim),
                New SqlParameter("@MemberName", txtMemberName.Text.Trim),
                New SqlParameter("@Mobile", txtMobile.Text.Replace("-", "")),
                New SqlParameter("@NickName", txtNickName.Text),
                New SqlParameter("@Gender", cboGender.fnGetSelectedKey),
                New SqlParameter("@AgeRange", cboAgeRange.fnGetSelectedKey),
                New SqlParameter("@MemberGroupKey", Math.Max(0, cboMemberGroup.fnGetSelectedKey)),
                New SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                New SqlParameter("@RegReasonKey", Math.Max(0, cboRegReason.fnGetSelectedKey)),
                New SqlParameter("@AdverChannelKey", Math.Max(0, cboAdverChannel.fnGetSelectedKey)),
                New SqlParameter("@RegDate", dtpRegDate.Value.Date),
                New SqlParameter("@BodyCheckDay", IIf(dtpBodyCheckDay.Checked, dtpBodyCheckDay.Value.Date, DBNull.Value)),
                New SqlParameter("@SmsTF", chkSmsTF.Checked),
                New SqlParameter("@TelNum", txtTelNum.Text.Replace("-", "")),
                New SqlParameter("@FaxNum", txtFaxNum.Text.Replace("-", "")),
                New SqlParameter("@Email", txtEmail.Text.Trim),
                New SqlParameter("@Homepage", txtHomepage.Text.Trim),
                New SqlParameter("@MemberZip", txtMemberZip.Text.Trim),
                New SqlParameter("@MemberAddr", txtMemberAddr.Text.Trim),
                New SqlParameter("@BirthYear", IIf(dtpBirthday.Checked, dtpBirthday.Value.Year, 0)),
                New SqlParameter("@BirthMonth", IIf(dtpBirthday.Checked, dtpBirthday.Value.Month, 0)),
                New SqlParameter("@BirthDay", IIf(dtpBirthday.Checked, dtpBirthday.Value.Day, 0)),
                New SqlParameter("@WeddingYear", IIf(dtpWeddingDay.Checked, dtpWeddingDay.Value.Year, 0)),
                New SqlParameter("@WeddingMonth", IIf(dtpWeddingDay.Checked, dtpWeddingDay.Value.Month, 0)),
                New SqlParameter("@WeddingDay", IIf(dtpWeddingDay.Checked, dtpWeddingDay.Value.Day, 0)),
                New SqlParameter("@CarName", txtCarName.Text),
                New SqlParameter("@CarNumber", txtCarNumber.Text),
                New SqlParameter("@EtcInfo1", txtEtcInfo1.Text),
                New SqlParameter("@EtcInfo2", txtEtcInfo2.Text),
                New SqlParameter("@JobName", txtJobName.Text),
                New SqlParameter("@CompanyTitle", txtCompanyTitle.Text),
                New SqlParameter("@JobPart", txtJobPart.Text),
                New SqlParameter("@JobPosition", txtJobPosition.Text),
                New SqlParameter("@CompanyTel", txtCompanyTel.Text.Replace("-", "")),
                New SqlParameter("@CompanyFax", txtCompanyFax.Text.Replace("-", "")),
                New SqlParameter("@CompanyAddr", txtCompanyAddr.Text),
                New SqlParameter("@EtcMemo", txtEtcMemo.Text)}

            If intMemberKey = 0 Then
                ' The insert procedure's scalar is the result code, and on success it is the new
                ' member key.
                intResult = CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_INSERT", lstParam.ToArray))
                If intResult > 0 Then
                    ' Keeping the key lets the card and program inserts use it, and a second save
                    ' on the same form then updates instead of inserting.
                    intMemberKey = intResult
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "회원 등록(" & txtMemberName.Text.Trim & ")", intMemberKey)
                    ' The first program is added only on insert, never when an existing member is
                    ' edited.
                    If intProductKey > 0 Then intMemberProgramKey = fnSaveProgram()
                End If
            Else
                lstParam.Insert(1, New SqlParameter("@MemberKey", intMemberKey))
                ' The update's scalar uses the same codes, with any value above 0 meaning success.
                intResult = CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_UPDATE", lstParam.ToArray))
                If intResult > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "회원 정보 수정(" & txtMemberName.Text.Trim & ")", intMemberKey)
            End If

            ' A card row is inserted only when the text differs from the last saved number. A new
            ' member with an empty card box adds no row, because "" equals "".
            If intResult > 0 AndAlso txtCardNumber.Text.Trim <> strCardNumber Then
                DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_CARD_INSERT",
                                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@MemberKey", intMemberKey),
                                           New SqlParameter("@CardNumber", txtCardNumber.Text.Trim))
                ' Updating the saved number keeps a repeated save from inserting the same card
                ' again.
                strCardNumber = txtCardNumber.Text.Trim
            End If
        Catch ex As Exception
            ' An exception is reported, and intResult keeps its last value; if it was thrown
            ' before any procedure returned, that is 0, which btnOk_Click shows as a program
            ' error.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return intResult
    End Function

    ''' <summary>
    ''' The first program, registered the way ucMemberList's bulk program add does it. Returns the
    ''' new program key (0 when the insert fails).
    ''' </summary>
    Private Function fnSaveProgram() As Integer
        Dim intKey As Integer = 0
        Try
            ' ProgramKey 0 asks for a new program. The end date equals the start date, and the
            ' program starts with 0 remaining and not unlimited.
            intKey = CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_INSERT",
                                                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                     New SqlParameter("@ProgramKey", 0),
                                                     New SqlParameter("@MemberKey", intMemberKey),
                                                     New SqlParameter("@ProductKey", intProductKey),
                                                     New SqlParameter("@ProductStatus", "진행"),
                                                     New SqlParameter("@StartDate", fProgram.dtpStartDate.Value),
                                                     New SqlParameter("@EndDate", fProgram.dtpStartDate.Value),
                                                     New SqlParameter("@RemainCount", 0),
                                                     New SqlParameter("@UnlimitTF", False),
                                                     New SqlParameter("@EtcMemo", ""),
                                                     New SqlParameter("@SmsProductName", fProgram.txtProgramName.Text),
                                                     New SqlParameter("@SmsSendTF", fProgram.chkSmsTF.Checked)))
            ' The work log is written only when the insert returns a key.
            If intKey > 0 Then FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "프로그램 등록(" + fProgram.txtProgramName.Text + ")", intMemberKey)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
        Return intKey
    End Function

    ''' <summary>
    ''' 창 고정 (edit mode): returns No, and FUNC_MEMBER.fnMemberModify re-shows this form modeless
    ''' with its owner, so it can stay open beside the list.
    ''' </summary>
    Private Sub btnKeepOpen_Click(sender As Object, e As EventArgs) Handles btnKeepOpen.Click
        ' Only a modal form returns No here; in a modeless form the button does nothing.
        If Me.Modal Then Me.DialogResult = DialogResult.No
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes only a modeless form; in modal use this handler does nothing itself.
        If Not Me.Modal Then Me.Close()
    End Sub
End Class
