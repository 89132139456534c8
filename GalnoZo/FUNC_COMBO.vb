' Fills WinForms combo boxes with RiverControl.RcCode items, either from a DataTable or from a
' fixed list written in code. The two fnSetAutoCombo overloads and the customer board category
' method share one fill routine. It adds an optional header item, then one item per row with
' optional per-row colours, then clamps the dropdown height, selects the first item and disables
' an empty box. Most named helpers are one-line wrappers that pass a stored procedure name, run on
' every call, or a DataTable already held in VARS_COMBO. No method clears the combo first, so
' calling one twice on the same box appends a second set of items.
Imports System.Data.SqlClient

Module FUNC_COMBO

    ''' <summary>
    ''' Builds the items from a table the caller supplies, so no database call happens here; each
    ''' item receives the whole DataRow, so every column of the row travels with it.
    ''' </summary>
    Public Sub fnSetAutoCombo(ByVal dt As DataTable, ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Try
            ' BeginUpdate suspends redrawing while items are added; the matching EndUpdate sits in
            ' Finally so the box repaints even when a row throws partway through.
            cboTarget.BeginUpdate()
            ' The header item carries the code "0" so callers can tell a 'nothing chosen' state
            ' from real rows; an empty header text adds no such item and the first data row
            ' becomes index 0.
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"0"}))
            Dim dr As DataRow
            Dim objCode As RiverControl.RcCode
            '바인디드 콤보 색상 처리
            Dim blnComboTextColor As Boolean = False
            Dim blnComboBackColor As Boolean = False
            If dt.Rows.Count > 0 Then
                ' The colour columns are looked up once per table, not per row; a table without
                ' them simply produces uncoloured items.
                If dt.Columns.Contains("ComboTextColor") Then blnComboTextColor = True
                If dt.Columns.Contains("ComboBackColor") Then blnComboBackColor = True
                For Each dr In dt.Rows
                    ' A one-column table uses that column as the display text; with two or more
                    ' columns the second column is shown, e.g. a row (3, "VIP") displays "VIP".
                    If dt.Columns.Count = 1 Then
                        objCode = New RiverControl.RcCode(dr(0).ToString, dr)
                    Else
                        objCode = New RiverControl.RcCode(dr(1).ToString, dr)
                    End If
                    '색상 처리
                    If blnComboTextColor AndAlso CInt(dr.Item("ComboTextColor")) <> 0 Then objCode.fnForeColor = Color.FromArgb(CInt(dr.Item("ComboTextColor")))
                    ' A colour value of 0 means keep the default; any other integer is read as a
                    ' packed ARGB value by Color.FromArgb. A DBNull in either column makes CInt
                    ' throw, which ends the loop in the Catch with only the earlier rows added.
                    If blnComboBackColor AndAlso CInt(dr.Item("ComboBackColor")) <> 0 Then objCode.fnBackColor = Color.FromArgb(CInt(dr.Item("ComboBackColor")))
                    ' Rows whose display text is empty are dropped, so the item count can be lower
                    ' than the row count.
                    If objCode.fnText.Length > 0 Then cboTarget.Items.Add(objCode)
                Next
            End If
        Catch ex As Exception
            ' Errors are reported, not rethrown, so the caller always gets back a usable combo,
            ' possibly holding only the header or nothing at all.
            fnErrorReport("FUNC_COMBO:fnSetAutoCombo", ex)
        Finally
            cboTarget.EndUpdate()
        End Try
        ' Height is 17 pixels per item clamped between 320 and 480: 5 items give 85, raised to
        ' 320; 25 items give 425; 40 items give 680, capped at 480.
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 17))

        ' These steps run after the Try block, so selection and enablement reflect whatever was
        ' added, partial results included. A box holding only the header stays enabled with the
        ' header selected; a box with nothing is disabled.
        If cboTarget.Items.Count > 0 Then
            cboTarget.SelectedIndex = 0
        End If

        If cboTarget.Items.Count = 0 Then
            cboTarget.Enabled = False
        Else
            cboTarget.Enabled = True
        End If
    End Sub

    ''' <summary> Combo에 들어갈 DataTable 반환 </summary>
    ''' <param name="strProc">프로시저명</param>
    ''' <param name="cboTarget">콤보박스</param>
    ''' <param name="strHeaderText">Header Text</param>
    ''' <param name="intMemberKey">회원 Key</param>
    ''' <param name="intProductKey">상품 Key</param>
    Public Sub fnSetAutoCombo(ByVal strProc As String, ByVal cboTarget As ComboBox, ByVal strHeaderText As String, Optional ByVal intMemberKey As Integer = 0, Optional ByVal intProductKey As Integer = 0)
        Dim dt As New DataTable
        ' Runs strProc and fills the combo exactly as the table overload does; if the query
        ' throws, the Catch reports it and the combo gets no new items.
        Try
            Dim alParameter As New ArrayList
            With alParameter
                .Clear()
                ' @UserKey is always sent from the logged-in user; @MemberKey and @ProductKey are
                ' sent only for positive values, so the default 0 leaves them out of the call
                ' entirely.
                .Add(New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
                If intMemberKey > 0 Then .Add(New SqlParameter("@MemberKey", intMemberKey))
                If intProductKey > 0 Then .Add(New SqlParameter("@ProductKey", intProductKey))
            End With
            ' The list always holds at least @UserKey, so the bound Count - 1 is never negative;
            ' with a member key only, Count is 2 and the array gets indexes 0 and 1.
            Dim alParam(alParameter.Count - 1) As SqlParameter
            For idx As Integer = 0 To alParameter.Count - 1
                alParam(idx) = alParameter.Item(idx)
            Next
            dt = DBCONN.fnGetExecProcSelect(0, strProc, alParam)

            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"0"}))
            Dim dr As DataRow
            Dim objCode As RiverControl.RcCode
            '바인디드 콤보 색상 처리
            Dim blnComboTextColor As Boolean = False
            Dim blnComboBackColor As Boolean = False
            If dt.Rows.Count > 0 Then
                If dt.Columns.Contains("ComboTextColor") Then blnComboTextColor = True
                If dt.Columns.Contains("ComboBackColor") Then blnComboBackColor = True
                For Each dr In dt.Rows
                    If dt.Columns.Count = 1 Then
                        objCode = New RiverControl.RcCode(dr(0).ToString, dr)
                    Else
                        objCode = New RiverControl.RcCode(dr(1).ToString, dr)
                    End If
                    '색상 처리
                    If blnComboTextColor AndAlso CInt(dr.Item("ComboTextColor")) <> 0 Then objCode.fnForeColor = Color.FromArgb(CInt(dr.Item("ComboTextColor")))
                    If blnComboBackColor AndAlso CInt(dr.Item("ComboBackColor")) <> 0 Then objCode.fnBackColor = Color.FromArgb(CInt(dr.Item("ComboBackColor")))
                    If objCode.fnText.Length > 0 Then cboTarget.Items.Add(objCode)
                Next
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_COMBO:fnSetAutoCombo", ex)
        Finally
            cboTarget.EndUpdate()
        End Try
        ' Same 17-pixel clamp as the table overload.
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 17))

        If cboTarget.Items.Count > 0 Then
            cboTarget.SelectedIndex = 0
        End If

        If cboTarget.Items.Count = 0 Then
            cboTarget.Enabled = False
        Else
            cboTarget.Enabled = True
        End If
    End Sub

    ''' <summary> cboSource 내용을 cboTarget에 복사 </summary>
    ''' <param name="cboSource">원본 콤보</param>
    ''' <param name="cboTarget">대상 콤보</param>
    Public Sub fnSetAutoComboCopy(ByVal cboSource As ComboBox, ByVal cboTarget As ComboBox)
        ' Adds the very same item objects, not copies, so a later change to an item's colour or
        ' text shows in both boxes. Every source item must be an RcCode or the loop's cast throws.
        For Each objItem As RiverControl.RcCode In cboSource.Items
            cboTarget.Items.Add(objItem)
        Next
        ' The index is copied as a number, so it points at the matching entry only when the target
        ' started empty; nothing is selected on the target if the source has no selection.
        If cboSource.SelectedIndex > -1 Then
            cboTarget.SelectedIndex = cboSource.SelectedIndex
        End If
    End Sub

    ''' <summary> 콤보 - 직원 구분 </summary>
    Public Sub fnSetAutoComboUserDiv(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' Procedure-backed wrappers like this one query the database on every call.
        Call fnSetAutoCombo("CS_USER_USERDIV_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 회원 그룹 </summary>
    Public Sub fnSetAutoComboGroup(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' Reuses the table held in VARS_COMBO.dtMemberGroup, so no query runs here.
        Call fnSetAutoCombo(VARS_COMBO.dtMemberGroup, cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 등록 사유 </summary>
    Public Sub fnSetAutoComboRegReason(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo(VARS_COMBO.dtRegReason, cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 광고 경로 </summary>
    Public Sub fnSetAutoComboAdverChannel(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo(VARS_COMBO.dtAdverChannel, cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 전문, 일반 PT </summary>
    Public Sub fnSetAutoComboCoachDiv(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_COACHDIV_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 회원 상태 </summary>
    Public Sub fnSetAutoComboMemberStatus(ByVal cboTarget As ComboBox, ByVal strHeaderText As String, Optional ByVal SelIdx As Integer = 0)
        ' The header code here is an empty string. Each status item passes its label twice plus a
        ' colour, so the shown text and the stored value are the same word.
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {""}))

        cboTarget.Items.Add(New RiverControl.RcCode("회원", "회원", Color.MediumSeaGreen))
        cboTarget.Items.Add(New RiverControl.RcCode("신규", "신규", Color.DodgerBlue))
        cboTarget.Items.Add(New RiverControl.RcCode("휴식", "휴식", Color.Gold))
        cboTarget.Items.Add(New RiverControl.RcCode("만기", "만기", Color.OrangeRed))
        cboTarget.Items.Add(New RiverControl.RcCode("미등록", "미등록", Color.Silver))
        cboTarget.Items.Add(New RiverControl.RcCode("비회원", "비회원", Color.Silver))
        ' SelIdx counts the header when one was added; an index past the last item makes the
        ' ComboBox throw ArgumentOutOfRangeException, which this method does not catch.
        cboTarget.SelectedIndex = SelIdx
    End Sub

    ''' <summary> 콤보 - 로그인 사용자 </summary>
    Public Sub fnSetAutoComboLoginUserName(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo(VARS_COMBO.dtUserName, cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 나이대 </summary>
    Public Sub fnSetAutoComboAgeRange(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' The header uses -1 because 0 is already the youngest band; each other band's code is its
        ' decade's lower bound, and 50 covers every age above.
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"-1"}))

        cboTarget.Items.Add(New RiverControl.RcCode("영유아", {"0"}))
        cboTarget.Items.Add(New RiverControl.RcCode("10대", {"10"}))
        cboTarget.Items.Add(New RiverControl.RcCode("20대", {"20"}))
        cboTarget.Items.Add(New RiverControl.RcCode("30대", {"30"}))
        cboTarget.Items.Add(New RiverControl.RcCode("40대", {"40"}))
        cboTarget.Items.Add(New RiverControl.RcCode("50대 이상", {"50"}))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary> 콤보 - 성별 </summary>
    Public Sub fnSetAutoComboGender(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"-1"}))

        ' Male is coded 1 and female 0, with the header at -1 so neither value is mistaken for
        ' 'not chosen'.
        cboTarget.Items.Add(New RiverControl.RcCode("남", {"1"}))
        cboTarget.Items.Add(New RiverControl.RcCode("여", {"0"}))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary> 콤보 - 상품 그룹  </summary>
    Public Sub fnSetAutoComboProductGroup(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_PROGRAM_GROUP_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 상품 </summary>
    Public Sub fnSetAutoComboProduct(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_PROGRAM_SELECT_COMBO_NEW", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 라커 </summary>
    Public Sub fnSetAutoComboLocker(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_LOCKER_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 와이셔츠 </summary>
    Public Sub fnSetAutoComboWear(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_WEAR_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 할인 사유 </summary>
    Public Sub fnSetAutoComboDiscount(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_DISCOUNT_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 수납 방법 </summary>
    Public Sub fnSetAutoComboPayMethod(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' Each payment code is the label text itself, and the header's code is an empty string.
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {""}))

        cboTarget.Items.Add(New RiverControl.RcCode("현금", {"현금"}))
        cboTarget.Items.Add(New RiverControl.RcCode("카드", {"카드"}))
        cboTarget.Items.Add(New RiverControl.RcCode("무통장", {"무통장"}))
        cboTarget.Items.Add(New RiverControl.RcCode("기타", {"기타"}))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary> 콤보 - 신용카드 할부 </summary>
    Public Sub fnSetAutoComboPayCreditInstall(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"-1"}))

        ' Entries from lump sum through 24 months carry their month count as the code, with lump
        ' sum coded 1; the header is -1.
        cboTarget.Items.Add(New RiverControl.RcCode("일시불", {"1"}))
        cboTarget.Items.Add(New RiverControl.RcCode("2개월", {"2"}))
        cboTarget.Items.Add(New RiverControl.RcCode("3개월", {"3"}))
        cboTarget.Items.Add(New RiverControl.RcCode("4개월", {"4"}))
        cboTarget.Items.Add(New RiverControl.RcCode("5개월", {"5"}))
        cboTarget.Items.Add(New RiverControl.RcCode("6개월", {"6"}))
        cboTarget.Items.Add(New RiverControl.RcCode("7개월", {"7"}))
        cboTarget.Items.Add(New RiverControl.RcCode("8개월", {"8"}))
        cboTarget.Items.Add(New RiverControl.RcCode("9개월", {"9"}))
        cboTarget.Items.Add(New RiverControl.RcCode("10개월", {"10"}))
        cboTarget.Items.Add(New RiverControl.RcCode("11개월", {"11"}))
        cboTarget.Items.Add(New RiverControl.RcCode("12개월", {"12"}))
        cboTarget.Items.Add(New RiverControl.RcCode("20개월", {"20"}))
        cboTarget.Items.Add(New RiverControl.RcCode("24개월", {"24"}))
        cboTarget.Items.Add(New RiverControl.RcCode("카드사포인트", {"60"}))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary> 콤보 - 은행 </summary>
    Public Sub fnSetAutoComboBank(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_BANK_SELECT_BANK", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 신용카드사 </summary>
    Public Sub fnSetAutoComboCredit(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_BANK_SELECT_CREDIT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 기타 결제 수단 </summary>
    Public Sub fnSetAutoComboPayEtc(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_VITAMIN_PAYETC_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 예약방 </summary>
    Public Sub fnSetAutoComboReserveRoom(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_RESERVEROOM_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - PUSH </summary>
    Public Sub fnSetAutoComboPushReceiver(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {""}))

        ' Codes 0 to 3 rise with how widely the notification is sent, from off to everyone.
        cboTarget.Items.Add(New RiverControl.RcCode("알림 끔", {"0"}))
        cboTarget.Items.Add(New RiverControl.RcCode("관리자만 알림", {"1"}))
        cboTarget.Items.Add(New RiverControl.RcCode("담당자만 알림", {"2"}))
        cboTarget.Items.Add(New RiverControl.RcCode("모두에게 알림", {"3"}))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary> 콤보 - 문자 발신번호 </summary>
    Public Sub fnSetAutoComboSmsSender(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' Fills from the sender table in VARS_COMBO first, so the saved setting can only select a
        ' number that is already in the list.
        Call fnSetAutoCombo(VARS_COMBO.dtSenderNum, cboTarget, strHeaderText)

        If My.Settings.SMS_SENDER_NUMBER.Length = 0 Then
            If cboTarget.Items.Count > 0 Then cboTarget.SelectedIndex = 0
        Else
            ' Setting Text selects the item whose text matches exactly; if none matches,
            ' SelectedIndex stays -1 and the next line falls back to the first item.
            cboTarget.Text = My.Settings.SMS_SENDER_NUMBER
            If cboTarget.SelectedIndex = -1 AndAlso cboTarget.Items.Count > 0 Then cboTarget.SelectedIndex = 0
        End If
    End Sub

    ''' <summary> 콤보 - KS 매트의 카달로그 ID & 권장운동 </summary>
    Public Sub fnSetAutoComboKsCatId(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_USER_KSCAT_ID_SELECT_COMBO", cboTarget, strHeaderText)
    End Sub

    ''' <summary> 콤보 - 게시판 Category </summary>
    Public Sub fnSetAutoComboBoardCategory(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Call fnSetAutoCombo("CS_APP_BOARD_CATEGORY_SELECT", cboTarget, strHeaderText)
    End Sub

    ''' <summary>
    ''' 콤보 - 1:1 상담 카테고리(문의 구분)
    ''' </summary>
    ''' <param name="cboTarget"></param>
    ''' <param name="strHeaderText"></param>
    Public Sub fnSetAutoComboCustomerBoardCategory(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        Dim dt As New DataTable
        ' Uses the same fill routine as fnSetAutoCombo, but the rows come from a procedure
        ' filtered by project code and a use flag of 1.
        Try
            ' This list comes from another database (CO_CALROFEN.., the Zensatec server); the two
            ' dots use that database's default schema.
            dt = DBCONN.fnGetExecProcSelect(SV_ZENSATEC, "CO_CALROFEN..CS_BOARD_DIV_SELECT",
                                            New SqlClient.SqlParameter("@ProjectCode", "GalnoZo"),
                                            New SqlClient.SqlParameter("@UseTF", 1))

            cboTarget.BeginUpdate()
            ' The header again carries the code "0", matching the other fill routines.
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RiverControl.RcCode(strHeaderText, {"0"}))
            Dim dr As DataRow
            Dim objCode As RiverControl.RcCode
            '바인디드 콤보 색상 처리
            Dim blnComboTextColor As Boolean = False
            Dim blnComboBackColor As Boolean = False
            If dt.Rows.Count > 0 Then
                If dt.Columns.Contains("ComboTextColor") Then blnComboTextColor = True
                If dt.Columns.Contains("ComboBackColor") Then blnComboBackColor = True
                For Each dr In dt.Rows
                    If dt.Columns.Count = 1 Then
                        objCode = New RiverControl.RcCode(dr(0).ToString, dr)
                    Else
                        objCode = New RiverControl.RcCode(dr(1).ToString, dr)
                    End If
                    '색상 처리
                    If blnComboTextColor AndAlso CInt(dr.Item("ComboTextColor")) <> 0 Then objCode.fnForeColor = Color.FromArgb(CInt(dr.Item("ComboTextColor")))
                    If blnComboBackColor AndAlso CInt(dr.Item("ComboBackColor")) <> 0 Then objCode.fnBackColor = Color.FromArgb(CInt(dr.Item("ComboBackColor")))
                    If objCode.fnText.Length > 0 Then cboTarget.Items.Add(objCode)
                Next
            End If
        Catch ex As Exception
            ' Failures are logged under the fnSetAutoCombo label, so the log entry does not by
            ' itself tell which fill routine raised it.
            fnErrorReport("FUNC_COMBO:fnSetAutoCombo", ex)
        Finally
            cboTarget.EndUpdate()
        End Try
        ' This box uses 19 pixels per item instead of 17, so the 480 cap is reached at 26 items
        ' rather than 29.
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
        If cboTarget.Items.Count > 0 Then
            cboTarget.SelectedIndex = 0
        End If
        ' An empty result, for example after a failed query with no header text, leaves the box
        ' disabled.
        If cboTarget.Items.Count = 0 Then
            cboTarget.Enabled = False
        Else
            cboTarget.Enabled = True
        End If
    End Sub

    ''' <summary> 콤보 - 회원 메모 그룹 </summary>
    Public Sub fnSetAutoComboMemoGroup(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        ' Memo groups come from a procedure, so the list is re-queried each time this is called.
        Call fnSetAutoCombo("CS_USER_MEMOGROUP_SELECT", cboTarget, strHeaderText)
    End Sub

End Module
