''' <summary>
''' Creates or edits one member's locker assignment. On load it fills the locker-type combo and,
''' when a record key was given, copies that record into the controls. Choosing a type rebuilds the
''' number list from the type's number range and stores the type's in-use rows in dtLocker. Each
''' change of number or use flag checks those rows to set blnLockerValidTF and the status label, and
''' OK is refused while that flag is False. With no member key, OK only closes the dialog and the
''' caller reads the values through the getters; otherwise fnSave writes the record.
''' </summary>
Public Class frmMemberLockerModify
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Zero means no member is attached, so btnOk closes with OK without saving anything.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private intMemberLockerKey As Integer = 0
    ''' <summary>
    ''' Locker number of the record being edited, 0 for a new one; together with the type key it
    ''' marks the member's own locker in sbLockerStatusChange.
    ''' </summary>
    Private intMemberLockerNumber As Integer = 0
    ''' <summary>
    ''' Type key loaded from the edited record; the number counts as the member's own only within
    ''' this type.
    ''' </summary>
    Private intMemberLockerTypeKey As Integer = 0

    Private dtLocker As DataTable
    ''' <summary>
    ''' Result of the last sbLockerStatusChange; btnOk refuses to continue while it is False, and
    ''' callers can read it through fnGetLockerValidTF.
    ''' </summary>
    Private blnLockerValidTF As Boolean = False

    ''' <summary>
    ''' Used for a new assignment; the record key stays 0.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.intMemberKey = InMemberKey
    End Sub

    ''' <summary>
    ''' Used to edit an existing assignment, which Load then reads from the database.
    ''' </summary>
    Public Sub New(ByVal MemberKey As Integer, ByVal MemberLockerKey As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.intMemberKey = MemberKey
        Me.intMemberLockerKey = MemberLockerKey
    End Sub

    Public Sub fnSetMemberKey(ByVal MemberKey As Integer)
        Me.intMemberKey = MemberKey
    End Sub

    ''' <summary>
    ''' Setting the value runs dtpStartDate_ValueChanged, which may move the end date forward.
    ''' </summary>
    Public Sub fnSetStartDate(ByVal StartDate As DateTime)
        Me.dtpStartDate.Value = StartDate
    End Sub

    ''' <summary>
    ''' Setting the value runs dtpEndDate_ValueChanged, which may move the start date back.
    ''' </summary>
    Public Sub fnSetEndDate(ByVal EndDate As DateTime)
        Me.dtpEndDate.Value = EndDate
    End Sub

    Public Function fnGetLockerValidTF() As Boolean
        Return Me.blnLockerValidTF
    End Function

    ''' <summary>
    ''' Returns an empty string when no types are loaded or the selected type value is 0; otherwise
    ''' type text "A" with number "12" gives "A(12)".
    ''' </summary>
    Public Function fnGetLockerName() As String
        Dim strLockerName As String = ""

        If Me.cboLocker.Items.Count > 0 Then
            If RiverControl.RcCode.fnGetComboValue(Me.cboLocker) = 0 Then
                strLockerName = ""
            Else
                strLockerName = Me.cboLocker.Text + "(" + Me.cboLockerNumber.Text + ")"
            End If
        End If
        Return strLockerName
    End Function

    Public Function fnGetPrice() As Long
        Return Me.txtLockerPrice.GetMoneyValue
    End Function

    Public Function fnGetDeposit() As Long
        Return Me.txtLockerDeposit.GetMoneyValue
    End Function

    ''' <summary>
    ''' DateDiff counts month boundaries crossed, not elapsed days: the 1st to the 31st of the same
    ''' month gives 0, while the 31st to the 1st of the next month gives 1; Math.Abs hides a
    ''' reversed order.
    ''' </summary>
    Public Function fnGetTerm() As Integer
        Return CInt(Math.Abs(DateDiff(DateInterval.Month, Me.dtpStartDate.Value, Me.dtpEndDate.Value)))
    End Function

    Private Sub frmMemberLockerModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The types are loaded only while the combo is empty, and the default end date is one
        ' month minus a day from now, e.g. the 5th to the 4th of next month.
        If Me.cboLocker.Items.Count = 0 Then
            FUNC_COMBO.fnSetAutoComboLocker(Me.cboLocker, "")
            Me.dtpEndDate.Value = DateAndTime.Now.AddMonths(1).AddDays(-1)
        End If
        ' Runs after the type combo is filled, because the record's type is chosen from those
        ' items.
        If Me.intMemberLockerKey > 0 Then
            Call update_locker()
        End If
    End Sub

    Private Sub update_locker()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                                 New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                 New SqlClient.SqlParameter("@MemberKey", Me.intMemberKey),
                                                 New SqlClient.SqlParameter("@MemberLockerKey", Me.intMemberLockerKey))
            ' If several rows come back, each one overwrites the controls, so the last row wins.
            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    ' Sets the type before the number, price and deposit, so that the values this
                    ' row stores later win over any defaults a type change applies.
                    RiverControl.RcCode.fnSetComboValue(Me.cboLocker, CInt(drRow("LockerKey")), "")
                    ' Type key and number are recorded before the number combo is set, so a status
                    ' check run on that selection matches them and shows the locker as the
                    ' member's own.
                    Me.intMemberLockerTypeKey = CInt(drRow("LockerKey"))
                    Me.intMemberLockerNumber = drRow("LockerNumber")
                    RiverControl.RcCode.fnSetComboValue(Me.cboLockerNumber, Me.intMemberLockerNumber, "")
                    Me.dtpStartDate.Value = drRow("StartDate")
                    Me.dtpEndDate.Value = drRow("EndDate")
                    Me.txtLockerPrice.SetMoneyValue = drRow("LockerPrice")
                    Me.txtLockerDeposit.SetMoneyValue = drRow("LockerDeposit")
                    Me.txtLockerPassword.Text = drRow("LockerPassword")
                    Me.chkUseTF.Checked = drRow("UseTF")
                Next
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The validity check comes first, so even the save-free mode without a member key cannot
        ' return an occupied locker.
        If Me.blnLockerValidTF = False Then
            Call FUNC_MSGBOX.ShowMsg("다른 회원이 이용 중인 사물함입니다.", vbExclamation)
            Me.cboLockerNumber.Focus()
            Exit Sub
        End If
        ' Without a member the dialog just returns OK, and the caller takes price, deposit, term
        ' and name through the getters.
        If Me.intMemberKey = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Exit Sub
        End If
        ' Only new records must have a locker type chosen; an edited record is saved as it stands.
        If Me.intMemberLockerKey = 0 Then
            If RiverControl.RcCode.fnGetComboValue(Me.cboLocker) = 0 Then
                Call FUNC_MSGBOX.ShowMsg("등록할 사물함을 선택하여 주세요.", vbExclamation)
                Me.cboLocker.Focus()
                Exit Sub
            End If
        End If
        Call Me.fnSave()
    End Sub

    ''' <summary>
    ''' Returns the procedure's scalar: above 0 means saved, -1 means the locker is in use, and 0 is
    ''' also returned after an exception. With blnNoMsg True no message is shown and DialogResult is
    ''' not set, so a caller can save silently and keep the form open.
    ''' </summary>
    Public Function fnSave(Optional blnNoMsg As Boolean = False) As Integer
        Dim intReturn As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The type and number are read from the combos at save time, not from the loaded
            ' record fields.
            intReturn = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_LOCKER_INSERT",
                                                   New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                   New SqlClient.SqlParameter("@MemberLockerKey", Me.intMemberLockerKey),
                                                   New SqlClient.SqlParameter("@MemberKey", Me.intMemberKey),
                                                   New SqlClient.SqlParameter("@LockerKey", RiverControl.RcCode.fnGetComboValue(Me.cboLocker)),
                                                   New SqlClient.SqlParameter("@LockerNumber", RiverControl.RcCode.fnGetComboValue(Me.cboLockerNumber)),
                                                   New SqlClient.SqlParameter("@StartDate", Me.dtpStartDate.Value),
                                                   New SqlClient.SqlParameter("@EndDate", Me.dtpEndDate.Value),
                                                   New SqlClient.SqlParameter("@LockerPrice", Me.txtLockerPrice.GetMoneyValue),
                                                   New SqlClient.SqlParameter("@LockerDeposit", Me.txtLockerDeposit.GetMoneyValue),
                                                   New SqlClient.SqlParameter("@LockerPassword", Me.txtLockerPassword.Text),
                                                   New SqlClient.SqlParameter("@UseTF", Me.chkUseTF.Checked))

            If intReturn > 0 Then
                ' A work log entry is written only on success, keyed by the member.
                Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE,
                                               "사물함 변경",
                                               Me.intMemberKey)

                If blnNoMsg = False Then
                    Call FUNC_MSGBOX.ShowMsg("사물함 등록이 완료되었습니다.", vbInformation)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            ElseIf intReturn = -1 Then
                If blnNoMsg = False Then
                    Call FUNC_MSGBOX.ShowMsg("사용중인 사물함입니다.", vbExclamation)
                End If
            End If

        Catch ex As Exception

            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try
        Return intReturn
    End Function

    Private Sub cboLocker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLocker.SelectedIndexChanged
        If Me.cboLocker.Items.Count = 0 Then
            Exit Sub
        End If

        Try
            ' Type value 0 means no locker: price and deposit are zeroed and the detail inputs are
            ' locked. The use-flag checkbox stays enabled.
            If RiverControl.RcCode.fnGetComboValue(Me.cboLocker) = 0 Then
                Me.txtLockerPrice.SetMoneyValue = 0
                Me.txtLockerDeposit.SetMoneyValue = 0
                Me.cboLockerNumber.Enabled = False
                Me.dtpStartDate.Enabled = False
                Me.dtpEndDate.Enabled = False
                Me.txtLockerPrice.Enabled = False
                Me.txtLockerDeposit.Enabled = False
                Me.txtLockerPassword.Enabled = False
            Else
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' Loads the in-use rows of this type for the status check that runs when a
                    ' number is selected below.
                    dtLocker = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                                          New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                          New SqlClient.SqlParameter("@LockerKey", RiverControl.RcCode.fnGetComboValue(Me.cboLocker)),
                                                          New SqlClient.SqlParameter("@UseTF", 1))
                    Dim intStartNumber As Integer = 0
                    Dim intEndNumber As Integer = 0

                    ' The range and default charges come from the selected type item, e.g.
                    ' StartNumber 1 and EndNumber 20 gives twenty entries "1" to "20"; an end
                    ' below the start gives no entries.
                    With RiverControl.RcCode.fnCtype(Me.cboLocker.SelectedItem)
                        intStartNumber = .fnCode("StartNumber")
                        intEndNumber = .fnCode("EndNumber")

                        ' A type change resets price and deposit to the type's defaults,
                        ' overwriting any manual entry.
                        Me.txtLockerPrice.SetMoneyValue = CInt(.fnCode("LockerPrice"))
                        Me.txtLockerDeposit.SetMoneyValue = CInt(.fnCode("LockerDeposit"))
                    End With
                    Me.cboLockerNumber.BeginUpdate()
                    Me.cboLockerNumber.Items.Clear()
                    For intLoop As Integer = intStartNumber To intEndNumber
                        Me.cboLockerNumber.Items.Add(New RiverControl.RcCode(intLoop.ToString, New Object() {intLoop.ToString}))
                    Next

                    If Me.cboLockerNumber.Items.Count > 0 Then
                        Me.cboLockerNumber.Enabled = True
                        ' Selecting the first number runs cboLockerNumber_SelectedIndexChanged and
                        ' so refreshes the status label.
                        Me.cboLockerNumber.SelectedIndex = 0
                    Else
                        Me.cboLockerNumber.Enabled = False
                    End If
                Catch ex As Exception
                    Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
                Finally
                    ' EndUpdate sits in Finally so the number combo redraws even after a failed
                    ' query.
                    Me.cboLockerNumber.EndUpdate()
                    Me.Cursor = Cursors.Default
                End Try
                ' Recomputed after the inner Try, so after an error the combo is enabled only if
                ' it holds numbers.
                Me.cboLockerNumber.Enabled = (Me.cboLockerNumber.Items.Count > 0)
                Me.dtpStartDate.Enabled = True
                Me.dtpEndDate.Enabled = True
                Me.txtLockerPrice.Enabled = True
                Me.txtLockerDeposit.Enabled = True
                Me.txtLockerPassword.Enabled = True
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub chkUseTF_CheckedChanged() Handles chkUseTF.CheckedChanged
        Call sbLockerStatusChange()
    End Sub

    Private Sub cboLockerNumber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLockerNumber.SelectedIndexChanged
        Call sbLockerStatusChange()
    End Sub

    Private Sub sbLockerStatusChange()
        ' An empty number list means the type has no lockers, and the flag is cleared so OK is
        ' refused.
        If Me.cboLockerNumber.Items.Count = 0 Then
            Me.blnLockerValidTF = False
            Me.lblLockerStatus.Text = "(사물함이 없음)"
            Me.lblLockerStatus.ForeColor = Color.OrangeRed
            Exit Sub
        End If
        Try
            Dim intLockerNumber As Integer = RiverControl.RcCode.fnGetComboValue(Me.cboLockerNumber)
            Dim strMemberName As String = ""
            Dim blnDetectTF As Boolean = False
            ' The edited record's own type and number always count as valid, even though dtLocker
            ' lists it as in use.
            If Me.intMemberLockerNumber = intLockerNumber AndAlso Me.intMemberLockerTypeKey = RiverControl.RcCode.fnGetComboValue(Me.cboLocker) Then
                Me.blnLockerValidTF = True
                Me.lblLockerStatus.Text = "(내 사물함)"
                Me.lblLockerStatus.ForeColor = Color.MediumSeaGreen
            Else
                If Me.dtLocker.Rows.Count > 0 Then
                    For Each dr As DataRow In Me.dtLocker.Rows
                        ' Takes the first in-use row with this number and keeps its member name
                        ' for the label.
                        If CBool(dr("UseTF")) = True And CInt(dr("LockerNumber")) = intLockerNumber Then
                            strMemberName = dr("MemberName").ToString
                            blnDetectTF = True
                            Exit For
                        End If
                    Next
                End If

                If blnDetectTF = True Then
                    Me.blnLockerValidTF = False
                    Me.lblLockerStatus.Text = "(" + strMemberName + " 회원 사용중)"
                    Me.lblLockerStatus.ForeColor = Color.OrangeRed
                Else
                    Me.blnLockerValidTF = True
                    Me.lblLockerStatus.Text = "(등록가능)"
                    Me.lblLockerStatus.ForeColor = Color.MediumSeaGreen
                End If
            End If

            ' When the assignment is marked unused it can always be saved, even if the label still
            ' shows another member's name.
            If Me.chkUseTF.Checked = False Then
                Me.blnLockerValidTF = True
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged
        ' A start after the end pushes the end to one day past the start. The handler that change
        ' triggers then finds the order correct, so the two handlers do not loop.
        If Me.dtpStartDate.Value > Me.dtpEndDate.Value Then
            Me.dtpEndDate.Value = Me.dtpStartDate.Value.AddDays(1)
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.ValueChanged
        ' An end before the start pulls the start back to one day before the end, mirroring
        ' dtpStartDate_ValueChanged.
        If Me.dtpStartDate.Value > Me.dtpEndDate.Value Then
            Me.dtpStartDate.Value = Me.dtpEndDate.Value.AddDays(-1)
        End If
    End Sub
End Class
