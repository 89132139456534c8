' Loads the settings form's reference lists (login users, groups, program groups, programs, coach
' divisions and templates, lockers, sportswear, discounts, banks and registration reasons) from
' stored procedures and fills the matching ListView controls. Every loader follows the same
' pattern: it shows a wait cursor, runs a query filtered by the logged-in user's key into the
' shared dt field, clears and refills the list inside BeginUpdate/EndUpdate, and reports any
' exception through fnErrorReport. Each row, or a key for it, is placed in the item's Tag as an
' RcCode so later handlers can read it back. Selection is restored by comparing each row's key
' with the form-level intKey, intGroupKey or intCoachDivKey, so those fields must hold the wanted
' key before a loader runs. Program and coach-template lists depend on their parent list, so the
' parent loaders clear the child lists.
Imports System.Data.SqlClient
Imports RiverControl

Partial Public Class frmConfigBasic
    Inherits frm00ShowDialog

    '***********************************************************************************************
    '* 로그인 사용자 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_loginuser()

        ' Any failure, including one in the query, goes to fnErrorReport, and the Finally block
        ' restores painting and the cursor either way.
        Try
            Cursor = Cursors.WaitCursor

            ' Only accounts tied to the current user key are returned, and the result overwrites
            ' the shared dt that every loader in this class reuses.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOGINUSER_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            ' BeginUpdate stops the list from repainting once per added item while it is cleared
            ' and rebuilt.
            lvLoginUser.BeginUpdate()
            lvLoginUser.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvLoginUser.Items.Add("", 0)
                        ' Turning this off lets the per-cell colors set below show, instead of
                        ' every cell taking the item's style.
                        .UseItemStyleForSubItems = False
                        ' The whole data row is kept in the Tag, so later handlers can read any
                        ' column without another query.
                        .Tag = New RcCode("", dr)
                        .Text = dr("LoginId").ToString
                        .SubItems.Add(dr("LoginName"))
                        ' UseTF is drawn as a green circle when true and an orange-red cross when
                        ' false; the same convention is used for MobileTF here and in later lists.
                        If CBool(dr("UseTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        If CBool(dr("MobileTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If
                        ' A null LastLoginDate, for a user who has never logged in, leaves the
                        ' cell blank.
                        If IsDBNull(dr("LastLoginDate")) Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(fnFormatDate(CDate(dr("LastLoginDate"))))
                        End If
                        ' LoginCount goes in as the raw cell value, with no formatting.
                        .SubItems.Add(dr("LoginCount"))

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvLoginUser.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 그룹 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_group()

        Try
            Cursor = Cursors.WaitCursor

            ' Same pattern as the login-user loader, reading groups for the current user key into
            ' the shared dt.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_GROUP_SELECT",
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvGroup.BeginUpdate()
            lvGroup.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvGroup.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)

                        .Text = dr("GroupName").ToString

                        ' A stored color of 0 is treated as no color. Color.FromArgb reads the
                        ' integer as ARGB, so 0 would be fully transparent black; a value such as
                        ' -65536 (0xFFFF0000) gives opaque red in the swatch cell.
                        If CInt(dr("GroupBackColor")) <> 0 Then
                            .SubItems.Add("").BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                        Else
                            ' An uncolored group still gets an empty subitem, so the column count
                            ' matches colored rows.
                            .SubItems.Add("")
                        End If


                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvGroup.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 프로그램 그룹 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_product_group()


        Try
            Cursor = Cursors.WaitCursor

            ' Program groups come from the database; the two fixed entries around them are added
            ' here in code.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_GROUP_SELECT",
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvProductGroup.BeginUpdate()
            lvProductGroup.Items.Clear()
            ' The program list depends on the selected group, so it is cleared here to avoid
            ' leaving programs from an earlier selection on screen.
            lvProduct.Items.Clear()

            ' The first, fixed entry is labelled as all program groups and carries -1 in its Tag
            ' instead of a data row, so handlers must not expect a DataRow in this list.
            With lvProductGroup.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Tag = New RcCode("", -1)
                .Text = "전체 프로그램 그룹"
                .ForeColor = Color.DodgerBlue
            End With

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvProductGroup.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        ' Unlike most lists, only the integer GroupKey is stored in the Tag,
                        ' matching the two fixed entries.
                        .Tag = New RcCode("", CInt(dr("GroupKey")))

                        .Text = dr("GroupName").ToString
                        ' Reselects the group held in intGroupKey, so the user's choice survives a
                        ' reload.
                        If intGroupKey = CInt(dr("GroupKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If

            ' The last fixed entry is labelled as no group assigned and carries key 0, which sets
            ' it apart from both real groups and the -1 entry.
            With lvProductGroup.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Tag = New RcCode("", 0)
                .Text = "그룹 미지정"
                .ForeColor = Color.DodgerBlue
            End With
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvProductGroup.EndUpdate()
            Cursor = Cursors.Default
        End Try


    End Sub

    '***********************************************************************************************
    '* 프로그램 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_product()

        Try
            Cursor = Cursors.WaitCursor

            ' The program query takes intGroupKey as well as the user key, so it must be set,
            ' usually from the program-group selection, before this is called.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_PROGRAM_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@GroupKey", intGroupKey))

            lvProduct.BeginUpdate()
            lvProduct.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvProduct.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)

                        .Text = dr("ProductName").ToString
                        .SubItems.Add(fnFormatComma(dr("ProductPrice").ToString))
                        ' The duration column joins months and days: LimitMonth 3 and LimitDay 10
                        ' show "3개월 10일", 3 and 0 show "3개월", 0 and 10 show "10일", and 0 and 0
                        ' leave the cell blank.
                        If CInt(dr("LimitMonth")) > 0 And CInt(dr("LimitDay")) > 0 Then
                            .SubItems.Add(dr("LimitMonth").ToString & "개월 " & dr("LimitDay").ToString & "일")
                        ElseIf CInt(dr("LimitMonth")) > 0 Then
                            .SubItems.Add(dr("LimitMonth").ToString & "개월")
                        ElseIf CInt(dr("LimitDay")) > 0 Then
                            .SubItems.Add(dr("LimitDay").ToString & "일")
                        Else
                            .SubItems.Add("")
                        End If

                        ' A positive LimitCount shows as a number of sessions, for example 12
                        ' gives "12회"; -1 shows the word for unlimited in orange-red; 0 or any
                        ' other value leaves the cell blank.
                        If CInt(dr("LimitCount")) > 0 Then
                            .SubItems.Add(dr("LimitCount").ToString & "회")
                        ElseIf CInt(dr("LimitCount")) = -1 Then
                            .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add("")
                        End If

                        If CBool(dr("UseTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        ' intKey is shared by several lists, so it picks out a program here only
                        ' when it holds a ProductKey.
                        If intKey = CInt(dr("ProductKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvProduct.EndUpdate()
            Cursor = Cursors.Default
        End Try


    End Sub

    '***********************************************************************************************
    '* 코치 파트 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_coach_div()

        Try
            Cursor = Cursors.WaitCursor

            ' Coach divisions are the parent list of the coach templates.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHDIV_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvCoachDiv.BeginUpdate()
            lvCoachDiv.Items.Clear()
            ' Templates belong to one division, so they are cleared whenever the division list is
            ' rebuilt.
            lvCoachTemp.Items.Clear()


            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvCoachDiv.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("CoachDivTitle").ToString

                        ' Reselects the division held in intCoachDivKey, which update_coach_temp
                        ' also uses as its filter.
                        If intCoachDivKey = CInt(dr("CoachDivKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvCoachDiv.EndUpdate()
            Cursor = Cursors.Default
        End Try


    End Sub

    '***********************************************************************************************
    '* 코치 템플릿 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_coach_temp()

        ' With no division chosen (key 0), the template list is emptied and the query is skipped;
        ' this happens before the Try, so the cursor is never changed on this path.
        If intCoachDivKey = 0 Then
            lvCoachTemp.Items.Clear()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' Templates are filtered by both the user key and the chosen division key.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COACHTEMP_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@CoachDivKey", intCoachDivKey))

            lvCoachTemp.BeginUpdate()
            lvCoachTemp.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvCoachTemp.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        ' The day number and step are shown with Korean unit suffixes, so CoachDay
                        ' 7 and CoachStep 2 display as "7일" and "2단계".
                        .Text = dr("CoachDay").ToString & "일"


                        .SubItems.Add(dr("CoachStep").ToString & "단계")
                        ' The plan and intensity text are shown as stored, without formatting.
                        .SubItems.Add(dr("HealthPlan").ToString)
                        .SubItems.Add(dr("HealthIntensity").ToString)

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvCoachTemp.EndUpdate()
            Cursor = Cursors.Default
        End Try


    End Sub


    '***********************************************************************************************
    '* 라커 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_locker()

        Try
            Cursor = Cursors.WaitCursor

            ' Lockers are loaded for the current user key into the shared dt.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOCKER_SELECT",
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvLocker.BeginUpdate()
            lvLocker.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvLocker.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("LockerName").ToString
                        ' CStr is used here instead of ToString, so price and deposit must be
                        ' convertible to strings; a DBNull value would throw and end up in
                        ' fnErrorReport.
                        .SubItems.Add(fnFormatComma(CStr(dr("LockerPrice"))))
                        .SubItems.Add(fnFormatComma(CStr(dr("LockerDeposit"))))

                        ' StartNumber and EndNumber are added as the raw cell values of the locker
                        ' numbering range.
                        .SubItems.Add(dr("StartNumber"))
                        .SubItems.Add(dr("EndNumber"))

                        ' Reselects the locker whose key matches the shared intKey.
                        If intKey = CInt(dr("LockerKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvLocker.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 운동복 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_wear()

        Try
            Cursor = Cursors.WaitCursor

            ' Sportswear items are loaded the same way as lockers, with price and deposit but no
            ' number range.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_WEAR_SELECT",
                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvWear.BeginUpdate()
            lvWear.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvWear.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("WearName").ToString
                        ' As in the locker list, CStr converts the amounts before fnFormatComma
                        ' formats them.
                        .SubItems.Add(fnFormatComma(CStr(dr("WearPrice"))))
                        .SubItems.Add(fnFormatComma(CStr(dr("WearDeposit"))))

                        ' Reselects the sportswear item whose key matches intKey.
                        If intKey = CInt(dr("WearKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvWear.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 할인 타입 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_discount()

        Try
            Cursor = Cursors.WaitCursor

            ' Discount types are loaded for the current user key.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_DISCOUNT_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvDiscount.BeginUpdate()
            lvDiscount.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvDiscount.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("DiscountName").ToString
                        ' DiscountType is a boolean flag. True is shown as a fixed-amount
                        ' discount, with DiscountPrice formatted by fnFormatComma plus the won
                        ' suffix; false is shown as a percentage discount, so a DiscountPrice of
                        ' 10 reads "10% 할인".
                        If CBool(dr("DiscountType")) Then
                            .SubItems.Add("정액 할인").ForeColor = Color.OrangeRed
                            .SubItems.Add(fnFormatComma(dr("DiscountPrice").ToString) & "원 할인")
                        Else
                            .SubItems.Add("정률 할인").ForeColor = Color.DodgerBlue
                            .SubItems.Add(dr("DiscountPrice").ToString & "% 할인")
                        End If


                        ' Reselects the discount whose key matches intKey.
                        If intKey = CInt(dr("DiscountKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvDiscount.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 은행 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_bank()

        Try
            Cursor = Cursors.WaitCursor

            ' Bank and card accounts share one query and one list.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_BANK_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvBank.BeginUpdate()
            lvBank.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvBank.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        ' BankCreditTF picks the first column's label and color: true shows the
                        ' word for bank in orange-red, and false shows the word for card in dodger
                        ' blue.
                        If CBool(dr("BankCreditTF")) Then
                            .Text = "은행"
                            .ForeColor = Color.OrangeRed
                        Else
                            .Text = "카드"
                            .ForeColor = Color.DodgerBlue
                        End If

                        ' Bank name, account number and owner are added as the raw cell values.
                        .SubItems.Add(dr("BankName"))
                        .SubItems.Add(dr("AccountNum"))
                        .SubItems.Add(dr("BankOwner"))


                        ' The usage flag uses the same circle and cross markers as the login-user
                        ' list.
                        If CBool(dr("UseTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If


                        ' Reselects the account whose key matches intKey.
                        If intKey = CInt(dr("BankKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvBank.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    '* 등록사유 리스트 업데이트
    '***********************************************************************************************
    Private Sub update_regreason()

        Try
            Cursor = Cursors.WaitCursor

            ' Registration reasons are loaded for the current user key.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_REGREASON_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvRegReason.BeginUpdate()
            lvRegReason.Items.Clear()

            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    With lvRegReason.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        ' Only the reason text is shown; the rest of the row stays reachable
                        ' through the Tag.
                        .Text = dr("RegReason").ToString

                        ' Reselects the reason whose key matches the shared intKey.
                        If intKey = CInt(dr("RegReasonKey")) Then
                            .Selected = True
                        End If

                    End With
                Next

            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvRegReason.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub

End Class
