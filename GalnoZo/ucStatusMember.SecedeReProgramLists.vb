' Fills two list views on the member-status control, one with members whose end date falls in a
' chosen month and one with members who re-registered in a chosen month. Each method takes the
' year and month of its own date picker's start date and passes them, with the login keys and list
' flag, to a stored procedure. The result goes into dt, which both methods overwrite, and the
' method then rebuilds its list view row by row. Both methods show a wait cursor and suspend list
' repainting, then restore both in Finally, so an error is reported without leaving the control
' frozen.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports RiverControl
Imports RiverSchedule
Partial Public Class ucStatusMember
    Inherits uc00UserControl

    '-------------------------------------------------------------------
    ' [회원현황] 탈퇴회원 리스트 업데이트
    '-------------------------------------------------------------------
    Private Sub UpdateList_MemberSecede()
        Try
            Me.Cursor = Cursors.WaitCursor

            'DB 조회
            '---------------------------------------------------------------
            dt = DBCONN.fnGetExecProcSelect(
               0, "CS_MEMBER_SELECT_LIST_SECEDE",
               New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
               New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
               New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
               New SqlParameter("@EndDateYear", CDate(dtpSecedeDate.fnGetStartDate()).Year),
               New SqlParameter("@EndDateMonth", CDate(dtpSecedeDate.fnGetStartDate()).Month)
            )

            ' Repainting stays off while the list is cleared and refilled, so rows appear at once
            ' instead of one redraw per item.
            lvStatusMemberSecede.BeginUpdate()
            lvStatusMemberSecede.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' The image index comes from Gender: 1 gives image 10, 0 gives image 9, and
                    ' any other value gives image 0.
                    Dim item = lvStatusMemberSecede.Items.Add(
                       "", IIf(row("Gender") = 1, 10, IIf(row("Gender") = 0, 9, 0))
                    )
                    ' This must be off, or the item's own colours would override the per-column
                    ' colours set on gender, group and remaining-count cells below.
                    item.UseItemStyleForSubItems = False
                    ' The source row travels with the list item through an RcCode object, so later
                    ' handlers can read fields that have no column.
                    item.Tag = New RcCode("", row)
                    ' The item is added with empty text, and the member number is set here as the
                    ' first column.
                    item.Text = row("MemberNo").ToString

                    item.SubItems.Add(row("MemberName").ToString)
                    item.SubItems.Add(row("NickName").ToString)
                    Select Case CInt(row("Gender"))
                        Case 0
                            item.SubItems.Add("여").ForeColor = Color.OrangeRed
                        Case 1
                            item.SubItems.Add("남").ForeColor = Color.DodgerBlue
                        Case Else
                            item.SubItems.Add("모름").ForeColor = Color.Silver
                    End Select
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("Mobile").ToString))
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("TelNum").ToString))
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("FaxNum").ToString))
                    ' Birth date is shown only when a year is stored, padded to two digits, so
                    ' year 1990, month 3, day 7 becomes "1990-03-07".
                    If CInt(row("BirthYear")) > 0 Then
                        item.SubItems.Add(row("BirthYear").ToString & "-" & row("BirthMonth").ToString.PadLeft(2, "0"c) & "-" & row("BirthDay").ToString.PadLeft(2, "0"c))
                    Else
                        ' An empty cell is still added so the point and date columns that follow
                        ' stay aligned with their headers.
                        item.SubItems.Add("")
                    End If

                    item.SubItems.Add(row("EtcInfo1").ToString)
                    item.SubItems.Add(row("EtcInfo2").ToString)
                    item.SubItems.Add(RcUserLib.fnFormatComma(CStr(row("MemberPoint"))))
                    ' If any row's conversion fails, control jumps to Catch and the list keeps
                    ' only the rows added before it.
                    item.SubItems.Add(RcUserLib.fnFormatDate(CDate(row("EndDate"))))

                Next
            End If
        Catch ex As Exception
            ' The error is reported under the control's title and not rethrown, so the screen
            ' stays usable with a partial or empty list.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate runs whether or not the query succeeded, pairing with BeginUpdate so the
            ' list resumes painting.
            lvStatusMemberSecede.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-------------------------------------------------------------------
    ' [회원현황] 재수강회원 리스트 업데이트
    '-------------------------------------------------------------------
    Private Sub UpdateList_MemberReProgram()
        Try
            Me.Cursor = Cursors.WaitCursor

            'DB 조회
            '---------------------------------------------------------------
            dt = DBCONN.fnGetExecProcSelect(
               0, "CS_MEMBER_SELECT_LIST_REPROGRAM",
               New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
               New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
               New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
               New SqlParameter("@RegDateYear", CDate(dtpMemberReProgram.fnGetStartDate()).Year),
               New SqlParameter("@RegDateMonth", CDate(dtpMemberReProgram.fnGetStartDate()).Month)
               )

            lvStatusMemberReProgram.BeginUpdate()
            lvStatusMemberReProgram.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim item = lvStatusMemberReProgram.Items.Add(
                       "", IIf(row("Gender") = 1, 10, IIf(row("Gender") = 0, 9, 0))
                    )
                    item.UseItemStyleForSubItems = False
                    item.Tag = New RcCode("", row)
                    item.Text = row("MemberNo").ToString

                    item.SubItems.Add(row("MemberName").ToString)
                    item.SubItems.Add(row("NickName").ToString)
                    ' A non-zero GroupBackColor is used as a 32-bit ARGB colour for the group
                    ' cell, while zero leaves the cell with the default background.
                    If CInt(row("GroupBackColor")) <> 0 Then
                        item.SubItems.Add(row("GroupName").ToString).BackColor = Color.FromArgb(CInt(row("GroupBackColor")))
                    Else
                        item.SubItems.Add(row("GroupName").ToString)
                    End If
                    Select Case CInt(row("Gender"))
                        Case 0
                            item.SubItems.Add("여").ForeColor = Color.OrangeRed
                        Case 1
                            item.SubItems.Add("남").ForeColor = Color.DodgerBlue
                        Case Else
                            item.SubItems.Add("모름").ForeColor = Color.Silver
                    End Select
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("Mobile").ToString))
                    If CInt(row("BirthYear")) > 0 Then
                        item.SubItems.Add(row("BirthYear").ToString & "-" & row("BirthMonth").ToString.PadLeft(2, "0"c) & "-" & row("BirthDay").ToString.PadLeft(2, "0"c))
                    Else
                        item.SubItems.Add("")
                    End If

                    ' Columns follow as registration date, product, start date and end date, each
                    ' date passed through the shared date formatter.
                    item.SubItems.Add(RcUserLib.fnFormatDate(CDate(row("RegDate"))))
                    item.SubItems.Add(row("ProductName").ToString)
                    item.SubItems.Add(RcUserLib.fnFormatDate(CDate(row("StartDate"))))
                    item.SubItems.Add(RcUserLib.fnFormatDate(CDate(row("EndDate"))))
                    ' A remaining count of -1 marks an unlimited pass and is shown as a
                    ' highlighted label instead of a number.
                    If CInt(row("RemainCount")) = -1 Then

                        item.SubItems.Add("무제한").ForeColor = Color.OrangeRed
                    Else
                        ' Any other count, including zero, is shown through the comma formatter.
                        item.SubItems.Add(RcUserLib.fnFormatComma(row("RemainCount").ToString))
                    End If

                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' Same cleanup as the secede list, restoring painting and the cursor even after an
            ' error.
            lvStatusMemberReProgram.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
