' Fills the program-member list view for the selected product by calling the
' CS_MEMBER_SELECT_LIST_PROGRAM procedure with the login keys and the current filter controls. The
' result goes into the shared dt field and is turned into one row per member, with colored gender,
' age and remaining-count cells. Progress goes through BackgroundWorker1 while rows are added. The
' row whose MemberKey equals intMemberKey is selected again.
Imports System.ComponentModel
Imports System.Math
Imports RiverControl

Partial Public Class ucMemberList
    Inherits uc00UserControl

    Private Sub UpdateList_ProgramMemberList()
        ' A product key of 0 means no product is chosen, so the list is emptied and no query runs.
        If intProductKey = 0 Then
            lvProgramMember.Items.Clear()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The user-name combo gives its text, while the age-range and gender combos give their
            ' values.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_PROGRAM",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@ProductKey", intProductKey),
                                            New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName0)),
                                            New SqlClient.SqlParameter("@AgeRange", RcCode.fnGetComboValue(cboAgeRange0)),
                                            New SqlClient.SqlParameter("@Gender", RcCode.fnGetComboValue(cboGender0)),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtMemberSearch0.Text.Replace("%", "")))

            ' BeginUpdate stops the list from redrawing while rows are cleared and added, and the
            ' Finally block always ends it.
            lvProgramMember.BeginUpdate()
            lvProgramMember.Items.Clear()
            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intCount += 1
                    ' Progress is the whole percent of rows done. For example, with 3 rows the
                    ' second row reports Floor(2/3*100) = 66 and the last reports 100.
                    BackgroundWorker1.ReportProgress(Floor(intCount / dt.Rows.Count * 100))

                    ' The image index comes from Gender: 1 gives 10, 0 gives 9, and any other
                    ' value gives 0.
                    With lvProgramMember.Items.Add("", IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        ' The whole data row is kept in the item's Tag, wrapped in an RcCode with
                        ' an empty first argument.
                        .Tag = New RcCode("", dr)
                        .Text = dr("MemberNo").ToString
                        .SubItems.Add(dr("MemberName").ToString)
                        .SubItems.Add(dr("NickName").ToString)
                        ' A GroupBackColor of 0 leaves the group cell with the default background.
                        ' Any other value is read as an ARGB color, which is only possible because
                        ' UseItemStyleForSubItems is off.
                        If CInt(dr("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr("GroupName").ToString).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                        Else
                            .SubItems.Add(dr("GroupName").ToString)
                        End If

                        ' Gender 1 is shown as male in blue, 0 as female in orange-red, and any
                        ' other value as unknown in silver.
                        Select Case CInt(dr("Gender"))
                            Case 1
                                .SubItems.Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .SubItems.Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Color.Silver
                        End Select

                        ' An age range of -1 adds an empty cell. The green gets darker from
                        ' infants (0) up to fifty and over (50).
                        Select Case CInt(dr("AgeRange"))
                            Case -1
                                .SubItems.Add("")
                            Case 0
                                .SubItems.Add("영유아").ForeColor = Color.FromArgb(0, 250, 50)
                            Case 10
                                .SubItems.Add("10대").ForeColor = Color.FromArgb(0, 220, 50)
                            Case 20
                                .SubItems.Add("20대").ForeColor = Color.FromArgb(0, 190, 50)
                            Case 30
                                .SubItems.Add("30대").ForeColor = Color.FromArgb(0, 160, 50)
                            Case 40
                                .SubItems.Add("40대").ForeColor = Color.FromArgb(0, 130, 50)
                            Case 50
                                .SubItems.Add("50대 이상").ForeColor = Color.FromArgb(0, 100, 50)
                        End Select

                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("TelNum").ToString))
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(dr("RegDate"))))
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(dr("StartDate"))))
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(dr("EndDate"))))

                        ' A RemainCount of -1 means unlimited use and is shown as a label instead
                        ' of a number.
                        If CInt(dr("RemainCount")) = -1 Then
                            .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma(dr("RemainCount").ToString))
                        End If

                        ' A list rebuilt with the same intMemberKey keeps the previously chosen
                        ' member selected.
                        If intMemberKey = CInt(dr("MemberKey")) Then
                            .Selected = True
                        End If
                    End With
                Next
            End If
        Catch ex As Exception
            ' Errors are reported with the control's Text as context and are not rethrown.
            fnErrorReport(Me.Text, ex)
        Finally
            lvProgramMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
