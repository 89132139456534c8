' Lets the operator pick a program product for a member, set its start date and optionally attach
' a locker and a wear rental, then records it on OK. Load fills the member name, the group list
' and the product list in that order; choosing a group reloads the products, and choosing a
' product fills the name and price fields and enables the date and add buttons. With a member key,
' OK inserts the program through a stored procedure and only then saves the locker and wear forms.
' Without one, OK just closes the dialog so the caller can read the chosen product key.
Imports RiverControl

Public Class frmMemberProgramAdd
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Zero means no member: the locker and wear buttons stay disabled and OK writes nothing to the
    ''' database.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private strMemerName As String = ""

    ''' <summary>
    ''' Starts at -1, which matches the tag of the "all groups" entry, so the first product load is
    ''' unfiltered; 0 is the tag of the "no group" entry.
    ''' </summary>
    Private intGroupKey As Integer = -1
    ''' <summary>
    ''' Zero means no product is selected, and btnOk_Click refuses to continue while it is zero.
    ''' </summary>
    Private intProductKey As Integer = 0

    ''' <summary>
    ''' Both forms are created once and kept for the dialog's life, so values entered in them
    ''' survive reopening and can be saved after the insert with the real member key.
    ''' </summary>
    Private fLocker As New frmMemberLockerModify(0)
    Private fWear As New frmMemberWearModify(0)

    ''' <summary>
    ''' Price and period values are cached from the selected product row and from the locker and
    ''' wear forms when they return OK.
    ''' </summary>
    Private lngPriceProduct As Long = 0
    Private intProductMonth As Integer = 0
    Private intProductDay As Integer = 0
    Private lngPriceLocker As Long = 0
    Private lngPriceLockerDeposit As Long = 0
    Private lngPriceWear As Long = 0
    Private lngPriceWearDeposit As Long = 0
    Private lngPriceSum As Long = 0
    Private lngPriceDiscount As Long = 0

    ''' <summary>
    ''' Set to True before the list loaders run, so it only stops product selection events raised
    ''' before Load gets that far.
    ''' </summary>
    Private FORM_LOAD_COMPLETE As Boolean = False

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
    ''' <summary>
    ''' Passing a member key above zero makes OK insert the program for that member.
    ''' </summary>
    Public Sub New(MemberKey As Integer)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
    End Sub

    Private Sub frmMemberProgramAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults to tomorrow, the same value btnTommorrow_Click sets.
        dtpStartDate.Value = Now.AddDays(1)

        If intMemberKey = 0 Then
            btnLockerAdd.Enabled = False
            btnWearAdd.Enabled = False
        End If

        FORM_LOAD_COMPLETE = True

        ' The order matters: update_product_group clears lvProduct, and update_product then
        ' refills it for the current intGroupKey, which is -1 on the first load.
        update_member()
        update_product_group()
        update_product()
    End Sub
    ''' <summary>
    ''' These accessors let the caller read the result after the dialog closes, which matters most
    ''' when no member key was given.
    ''' </summary>
    Public Function fnGetProductKey() As Integer
        Return intProductKey
    End Function

    Public Function fnGetPriceDiscount() As Long
        Return lngPriceDiscount
    End Function
    Public Function fnGetPriceSum() As Long
        Return lngPriceSum
    End Function
    ''' <summary>
    ''' Loads the member's name; if several rows come back the last one wins, and with no rows the
    ''' name stays empty.
    ''' </summary>
    Private Sub update_member()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL", New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                                                        , New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    strMemerName = row("MemberName").ToString()
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the group list as a fixed "all groups" entry tagged -1, one entry per returned group
    ''' tagged with its GroupKey, and a fixed "no group" entry tagged 0.
    ''' </summary>
    Private Sub update_product_group()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_GROUP_SELECT" _
                                            , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvProductGroup.BeginUpdate()
            lvProductGroup.Items.Clear()

            ' The product list is cleared as well, because its items belong to the group that was
            ' selected before.
            lvProduct.Items.Clear()

            Dim lvItem = lvProductGroup.Items.Add("", 0)
            lvItem.UseItemStyleForSubItems = False
            ' The key goes into an RcCode tag as the first array element, which
            ' lvProductGroup_SelectedIndexChanged reads back with fnCode(0).
            lvItem.Tag = New RcCode("", New Object() {-1})
            lvItem.Text = "전체 프로그램 그룹"
            lvItem.ForeColor = Color.DodgerBlue
            lvItem = Nothing

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim lvItemSub = lvProductGroup.Items.Add("", 0)
                    lvItemSub.UseItemStyleForSubItems = False
                    lvItemSub.Tag = New RcCode("", New Object() {CInt(row("GroupKey"))})
                    lvItemSub.Text = row("GroupName").ToString()

                    ' Reselects the group that was active before the reload, if it is still
                    ' returned.
                    If intGroupKey = CInt(row("GroupKey")) Then
                        lvItemSub.Selected = True
                    End If
                    lvItemSub = Nothing
                Next
            End If

            Dim lvItemZero = lvProductGroup.Items.Add("", 0)
            lvItemZero.UseItemStyleForSubItems = False
            lvItemZero.Tag = New RcCode("", New Object() {0})
            lvItemZero.Text = "그룹 없음"
            lvItemZero.ForeColor = Color.DodgerBlue
            lvItemZero = Nothing


        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate runs in Finally so the list is redrawn even when the query fails.
            lvProductGroup.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills the product list for intGroupKey, passing UseOnlyTF as True. Each item's tag holds the
    ''' whole DataRow, which the product selection handler reads.
    ''' </summary>
    Private Sub update_product()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_SELECT" _
                                            , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                            , New SqlClient.SqlParameter("@GroupKey", intGroupKey) _
                                            , New SqlClient.SqlParameter("@UseOnlyTF", True))

            lvProduct.BeginUpdate()
            lvProduct.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim lvItem = lvProduct.Items.Add("", 0)
                    lvItem.UseItemStyleForSubItems = False
                    lvItem.Tag = New RcCode("", row)

                    lvItem.Text = row("ProductName").ToString()
                    ' ProductColor is stored as a packed ARGB integer.
                    lvItem.ForeColor = Color.FromArgb(CInt(row("ProductColor")))

                    lvItem.SubItems.Add(RcUserLib.fnFormatComma(row("ProductPrice").ToString()))

                    ' Builds the period column from the two limits: month 3 and day 10 gives "3개월
                    ' 10일", month 3 and day 0 gives "3개월", and both zero leave the cell blank.
                    If CInt(row("LimitMonth")) > 0 And CInt(row("LimitDay")) > 0 Then
                        lvItem.SubItems.Add(row("LimitMonth").ToString() + "개월 " + row("LimitDay").ToString() + "일")
                    Else
                        If CInt(row("LimitMonth")) > 0 Then
                            lvItem.SubItems.Add(row("LimitMonth").ToString() + "개월")
                        Else
                            If CInt(row("LimitDay")) > 0 Then
                                lvItem.SubItems.Add(row("LimitDay").ToString() + "일")
                            Else
                                lvItem.SubItems.Add("")
                            End If
                        End If
                    End If

                    ' An unlimited product shows "무제한" in orange-red; otherwise the count is
                    ' shown, for example 10 becomes "10회".
                    If CBool(row("UnlimitTF")) = True Then
                        lvItem.SubItems.Add("무제한").ForeColor = Color.OrangeRed
                    Else
                        lvItem.SubItems.Add(row("LimitCount").ToString() + "회")
                    End If
                    lvItem.SubItems.Add(row("ProductDesc").ToString())
                    lvItem = Nothing
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvProduct.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' A product must be chosen first. With no member key, DialogResult is set to OK and the Try
    ''' block below does nothing, so the dialog closes without any database write.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If intProductKey = 0 Then

            FUNC_MSGBOX.ShowMsg("등록할 프로그램을 목록에서 선택하여 주세요.", MsgBoxStyle.Exclamation)
            lvProduct.Focus()
            Return
        End If

        If intMemberKey = 0 Then
            Me.DialogResult = DialogResult.OK
        End If

        Try
            If intMemberKey > 0 Then


                ' A scalar above zero counts as success. The start date is passed as both
                ' StartDate and EndDate, along with the program name used for SMS and the send
                ' flag.
                If CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_INSERT" _
                                                  , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                                  , New SqlClient.SqlParameter("@ProgramKey", 0) _
                                                  , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                  , New SqlClient.SqlParameter("@ProductKey", intProductKey) _
                                                  , New SqlClient.SqlParameter("@ProductStatus", "진행") _
                                                  , New SqlClient.SqlParameter("@StartDate", dtpStartDate.Value) _
                                                  , New SqlClient.SqlParameter("@EndDate", dtpStartDate.Value) _
                                                  , New SqlClient.SqlParameter("@RemainCount", 0) _
                                                  , New SqlClient.SqlParameter("@UnlimitTF", False) _
                                                  , New SqlClient.SqlParameter("@EtcMemo", "") _
                                                  , New SqlClient.SqlParameter("@SmsProductName", txtProgramName.Text) _
                                                  , New SqlClient.SqlParameter("@SmsSendTF", chkSmsTF.Checked))) > 0 Then
                    ' Each form is saved only after the insert succeeds and only if it reports
                    ' valid input; its member key is set first because it was created with 0.
                    If fLocker.fnGetLockerValidTF = True Then
                        fLocker.fnSetMemberKey(intMemberKey)
                        fLocker.fnSave(True)
                    End If

                    If fWear.fnGetWearValidTF = True Then
                        fWear.fnSetMemberKey(intMemberKey)
                        fWear.fnSave(True)
                    End If

                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "프로그램 등록(" + txtProgramName.Text + ")", intMemberKey)

                    FUNC_MSGBOX.ShowMsg("프로그램 등록이 완료되었습니다.", MsgBoxStyle.Information)
                    ' The dialog closes only on success; after a failed insert it stays open so
                    ' the operator can try again.
                    Me.DialogResult = DialogResult.OK
                Else
                    FUNC_MSGBOX.ShowMsg("프로그램 정보 등록중 오류가 발생하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The locker form gets the current start date as both its start and end date. Cancelling keeps
    ''' any name and prices taken from an earlier OK.
    ''' </summary>
    Private Sub btnLockerAdd_Click(sender As Object, e As EventArgs) Handles btnLockerAdd.Click
        Try
            fLocker.fnSetStartDate(dtpStartDate.Value)
            fLocker.fnSetEndDate(dtpStartDate.Value)

            If fLocker.ShowDialog() = DialogResult.OK Then
                lblLockerDesc.Text = fLocker.fnGetLockerName
                lngPriceLocker = fLocker.fnGetPrice
                lngPriceLockerDeposit = fLocker.fnGetDeposit
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnWearAdd_Click(sender As Object, e As EventArgs) Handles btnWearAdd.Click
        Try
            fWear.fnSetStartDate(dtpStartDate.Value)
            fWear.fnSetEndDate(dtpStartDate.Value)

            If fWear.ShowDialog = DialogResult.OK Then
                lblWearDesc.Text = fWear.fnGetWearName
                lngPriceWear = fWear.fnGetPrice
                lngPriceWearDeposit = fWear.fnGetDeposit
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        dtpStartDate.Value = Now
    End Sub

    Private Sub btnTommorrow_Click(sender As Object, e As EventArgs) Handles btnTommorrow.Click
        dtpStartDate.Value = Now.AddDays(1)
    End Sub

    ''' <summary>
    ''' Moves to the next Monday and never to today: Monday adds 7, Wednesday adds 5, and Sunday
    ''' adds 1.
    ''' </summary>
    Private Sub btnNextWeek_Click(sender As Object, e As EventArgs) Handles btnNextWeek.Click
        Select Case Now.DayOfWeek
            Case DayOfWeek.Monday
                dtpStartDate.Value = Now.AddDays(7)
            Case DayOfWeek.Tuesday
                dtpStartDate.Value = Now.AddDays(6)
            Case DayOfWeek.Wednesday
                dtpStartDate.Value = Now.AddDays(5)
            Case DayOfWeek.Thursday
                dtpStartDate.Value = Now.AddDays(4)
            Case DayOfWeek.Friday
                dtpStartDate.Value = Now.AddDays(3)
            Case DayOfWeek.Saturday
                dtpStartDate.Value = Now.AddDays(2)
            Case DayOfWeek.Sunday
                dtpStartDate.Value = Now.AddDays(1)
        End Select
    End Sub

    ''' <summary>
    ''' When nothing is selected, the key is reset to 0 without reloading the product list.
    ''' </summary>
    Private Sub lvProductGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProductGroup.SelectedIndexChanged
        If lvProductGroup.SelectedItems.Count = 0 Then
            intGroupKey = 0
            Return
        End If

        Try
            ' Reads the tag key: -1 lists all groups, 0 lists products with no group, and any
            ' other value is a GroupKey.
            intGroupKey = CInt(DirectCast(lvProductGroup.SelectedItems(0).Tag, RcCode).fnCode(0))
            update_product()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The guard skips selection events raised before Load finishes.
    ''' </summary>
    Private Sub lvProduct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvProduct.SelectedIndexChanged
        If FORM_LOAD_COMPLETE = False Then
            Return
        End If
        If lvProduct.Items.Count = 0 Then
            intProductKey = 0
        End If

        Try
            Dim rc As RcCode
            If lvProduct.SelectedItems.Count = 0 Then
                intProductKey = 0
            Else
                ' The key comes from the DataRow stored in the item's tag when update_product
                ' filled the list.
                intProductKey = CInt(DirectCast(lvProduct.SelectedItems(0).Tag, RcCode).fnCodeRow("ProductKey"))
            End If

            ' With no product, the prompt text is shown, the cached price and period are reset,
            ' and the date, price and add buttons are disabled so nothing can be set for an empty
            ' choice.
            If intProductKey = 0 Then
                txtProgramName.Text = "위 목록에서 등록할 프로그램을 선택하여 주세요."
                txtProgramName.ForeColor = Color.OrangeRed
                lngPriceProduct = 0
                txtProductPrice.SetMoneyValue = 0
                intProductMonth = 1
                intProductDay = 0
                txtProductPrice.Enabled = False
                dtpStartDate.Enabled = False
                btnToday.Enabled = False
                btnTommorrow.Enabled = False
                btnNextWeek.Enabled = False
                btnLockerAdd.Enabled = False
                btnWearAdd.Enabled = False
            Else
                ' Name, price and limits are read from the same DataRow by column name.
                rc = DirectCast(lvProduct.SelectedItems(0).Tag, RcCode)
                txtProgramName.Text = rc.fnCode("ProductName").ToString
                txtProgramName.ForeColor = Color.MediumSeaGreen
                lngPriceProduct = CLng(rc.fnCode("ProductPrice"))
                intProductMonth = CInt(rc.fnCode("LimitMonth"))
                intProductDay = CInt(rc.fnCode("LimitDay"))

                txtProductPrice.SetMoneyValue = lngPriceProduct
                rc = Nothing

                txtProductPrice.Enabled = True
                dtpStartDate.Enabled = True
                btnToday.Enabled = True
                btnTommorrow.Enabled = True
                btnNextWeek.Enabled = True
                btnLockerAdd.Enabled = True
                btnWearAdd.Enabled = True
            End If

            ' Without a member key, the locker and wear buttons stay disabled even after a product
            ' is chosen.
            If intMemberKey = 0 Then
                btnLockerAdd.Enabled = False
                btnWearAdd.Enabled = False
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
