' Edits one member's workout-wear rental: the wear item, the start and end dates, the price and
' the deposit. The constructor stores the member key and, optionally, an existing record key. Load
' fills the wear list if the caller has not already filled it, then loads the stored record when a
' record key is given. Choosing a wear item copies its price and deposit and enables the inputs.
' OK either closes the dialog, so the caller can read the values through the getter functions, or
' saves through a stored procedure, while the date handlers keep the start date on or before the
' end date.
Imports System.Data.SqlClient

Public Class frmMemberWearModify
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Zero means no member, and btnOk then closes with OK without saving anything.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Zero means a new record; a positive key makes Load fetch the stored row and is sent with the
    ''' save so that the row is updated.
    ''' </summary>
    Private intMemberWearKey As Integer = 0

    Public Sub New(InMemberKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey

    End Sub

    Public Sub New(MemberKey As Integer, MemberWearKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = MemberKey
        intMemberWearKey = MemberWearKey

    End Sub

    Public Sub fnSetMemberKey(MemberKey As Integer)

        intMemberKey = MemberKey

    End Sub

    Public Sub fnSetStartDate(StartDate As Date)

        dtpStartDate.Value = StartDate

    End Sub

    Public Sub fnSetEndDate(EndDate As Date)

        dtpEndDate.Value = EndDate

    End Sub

    Function fnGetWearValidTF() As Boolean

        ' An empty list counts as no wear, and so does a selected value of zero.
        If cboWear.Items.Count = 0 Then Return False

        Return If(RcCode.fnGetComboValue(cboWear) = 0, False, True)

    End Function

    Function fnGetWearName() As String

        fnGetWearName = ""

        If cboWear.Items.Count > 0 Then
            If RcCode.fnGetComboValue(cboWear) = 0 Then
                fnGetWearName = ""
            Else
                fnGetWearName = cboWear.Text
            End If
        End If

    End Function

    Function fnGetPrice() As Long

        Return txtWearPrice.GetMoneyValue

    End Function

    Function fnGetDeposit() As Long

        Return txtWearDeposit.GetMoneyValue

    End Function

    Function fnGetTerm() As Integer

        ' DateDiff counts the month boundaries crossed, so Jan 31 to Feb 1 gives 1. Abs keeps the
        ' term positive if the dates are reversed.
        Return Math.Abs(DateDiff(DateInterval.Month, dtpStartDate.Value, dtpEndDate.Value))

    End Function

    Private Sub frmMemberWearModify_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' A caller may fill the combo before showing the dialog; the default end date is today
        ' plus one month minus one day, e.g. Mar 10 gives Apr 9.
        If cboWear.Items.Count = 0 Then
            '보증금, 운동복 리스트 가져온다.
            fnSetAutoComboWear(cboWear, "")
            dtpEndDate.Value = Now.AddMonths(1).AddDays(-1)
        End If

        ' This runs after the combo is filled, so fnSetComboValue can find the stored WearKey.
        If intMemberWearKey > 0 Then
            update_wear()
        End If

    End Sub

    Private Sub update_wear()

        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0,
                                            "CS_MEMBER_WEAR_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberKey", intMemberKey),
                                            New SqlParameter("@MemberWearKey", intMemberWearKey))

            If dt.Rows.Count > 0 Then
                ' If several rows come back, the values of the last row stay.
                For Each dr As DataRow In dt.Rows
                    ' Selecting the item fires SelectedIndexChanged, which fills in the item's
                    ' listed amounts; the next lines then overwrite them with the stored price and
                    ' deposit, so this order matters.
                    RcCode.fnSetComboValue(cboWear, CInt(dr("WearKey")), "")
                    dtpStartDate.Value = dr("StartDate")
                    dtpEndDate.Value = dr("EndDate")
                    txtWearPrice.SetMoneyValue = dr("WearPrice")
                    txtWearDeposit.SetMoneyValue = dr("WearDeposit")
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If intMemberKey = 0 Then
            Me.DialogResult = DialogResult.OK
        Else
            ' An existing record may be saved with no wear selected; only a new record needs one.
            If intMemberWearKey = 0 AndAlso RcCode.fnGetComboValue(cboWear) = 0 Then
                ShowMsg("등록할 운동복을 선택하여 주세요.", vbExclamation)
                cboWear.Focus()
            Else
                fnSave()
            End If
        End If

    End Sub

    Function fnSave(Optional blnNoMsg As Boolean = False) As Integer

        fnSave = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The same procedure handles new and existing records, told apart by MemberWearKey. A
            ' positive scalar result means success.
            fnSave = DBCONN.fnGetExecProcScalar(0,
                                                "CS_MEMBER_WEAR_INSERT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberWearKey", intMemberWearKey),
                                                New SqlParameter("@MemberKey", intMemberKey),
                                                New SqlParameter("@WearKey", RcCode.fnGetComboValue(cboWear)),
                                                New SqlParameter("@StartDate", dtpStartDate.Value),
                                                New SqlParameter("@EndDate", dtpEndDate.Value),
                                                New SqlParameter("@WearPrice", txtWearPrice.GetMoneyValue),
                                                New SqlParameter("@WearDeposit", txtWearDeposit.GetMoneyValue))

            If fnSave > 0 Then
                fnAddWorking(WORK_UPDATE, "운동복 변경", intMemberKey)
                ' With blnNoMsg set, the save is silent and DialogResult is left unset, so the
                ' dialog stays open.
                If blnNoMsg = False Then
                    ShowMsg("운동복 등록이 완료되었습니다.", vbInformation)
                    Me.DialogResult = DialogResult.OK
                End If
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub cboWear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWear.SelectedIndexChanged

        If cboWear.Items.Count = 0 Then Exit Sub

        Try
            ' A zero value is the no-wear entry, so the amounts are cleared and the inputs are
            ' locked.
            If RcCode.fnGetComboValue(cboWear) = 0 Then
                txtWearPrice.SetMoneyValue = 0
                txtWearDeposit.SetMoneyValue = 0
                dtpStartDate.Enabled = False
                dtpEndDate.Enabled = False
                txtWearPrice.Enabled = False
                txtWearDeposit.Enabled = False
            Else
                ' The selected item carries the listed price and deposit for that wear.
                With RcCode.fnCtype(cboWear.SelectedItem)
                    txtWearPrice.SetMoneyValue = CInt(.fnCode("WearPrice"))
                    txtWearDeposit.SetMoneyValue = CInt(.fnCode("WearDeposit"))
                End With
                dtpStartDate.Enabled = True
                dtpEndDate.Enabled = True
                txtWearPrice.Enabled = True
                txtWearDeposit.Enabled = True
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged

        ' This pushes the end date to one day after the start date. For example, a start of May 5
        ' against an end of May 1 makes the end May 6. The end date's handler then fires but finds
        ' nothing to change.
        If dtpStartDate.Value > dtpEndDate.Value Then
            dtpEndDate.Value = dtpStartDate.Value.AddDays(+1)
        End If

    End Sub

    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.ValueChanged

        ' This mirrors the start date handler by moving the start date to one day before the end
        ' date.
        If dtpStartDate.Value > dtpEndDate.Value Then
            dtpStartDate.Value = dtpEndDate.Value.AddDays(-1)
        End If

    End Sub

End Class
