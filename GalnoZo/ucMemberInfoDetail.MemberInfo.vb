' Loads one member's record from a series of stored procedures and paints it onto this control's
' text boxes, buttons, photo and weekly attendance icons. update_info does all the work, reading
' the shared fields intMemberKey and FORM_LOAD_COMPLETE_TF. The queries run in a fixed order:
' detail, summary, payment sum, weekly attendance, coaching plan, card, locker and wear. The
' coaching query runs only when the summary returned a positive CoachingDay. Each result replaces
' the shared dtMember table, so a block may only read dtMember right after its own query. Any
' exception stops the sequence, is passed to fnErrorReport, and the cursor is always restored.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports FluentFTP
Imports RiverControl
Imports RiverControl.RcUserLib
Imports RiverSchedule

Partial Public Class ucMemberInfoDetail
    Inherits UserControl

    ''' <summary>
    ''' Refreshes every displayed field for intMemberKey. Callers set intMemberKey first; a key of 0
    ''' means no member is selected.
    ''' </summary>
    Private Sub update_info()

        ' Before form loading has finished the call does nothing, so refreshes fired during
        ' initialisation are ignored.
        If FORM_LOAD_COMPLETE_TF = True Then
            ' With no member selected the view is reset by init_info and no database call is made.
            If intMemberKey = 0 Then init_info() : Exit Sub

            Try
                ' The wait cursor is undone in the Finally block, so it is reset even when a query
                ' throws.
                Me.Cursor = Cursors.WaitCursor
                ' Every query here passes the logged-in user key with the member key. The detail
                ' result drives most of the upper panels.
                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                                  New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                  New SqlParameter("@MemberKey", intMemberKey)
                                                  )

                ' These are declared outside the row loop, so stAge would accumulate text if the
                ' procedure returned more than one row.
                Dim stAge As String = ""
                Dim intProgramPeriod As Integer = 0

                If dtMember.Rows.Count > 0 Then
                    ' Panels may have been disabled by an earlier load of a deleted member, so
                    ' they are re-enabled whenever a row comes back.
                    If pnlBase.Enabled = False Then
                        pnlBase.Enabled = True
                        pnlDetail.Enabled = True
                        pnlMemberMemo.Enabled = True
                    End If

                    ' Each row overwrites the same controls, so with several rows the last one
                    ' decides what is shown.
                    For Each r As DataRow In dtMember.Rows

                        txtMemberKey.Text = CStr(intMemberKey)
                        txtMemberMemo.Text = r("EtcMemo").ToString().Replace(ControlChars.Lf, ControlChars.CrLf)
                        ' Loading a member discards any pending memo edit state and resets the
                        ' memo panel colours to the unmodified look.
                        blnMemberMemoModifyTF = False
                        txtMemoStatus.Text = ""
                        pnlMemberMemo.fnSetOutLineColor = Color.SteelBlue
                        pnlMemberMemo.Invalidate()
                        pnlMemberMemoModify.fnSetOutLineColor = Color.SteelBlue
                        pnlMemberMemoModify.fnSetGradientColor = Color.LightCyan

                        '회원 상태 색깔 구분
                        Select Case r("MemberStatus").ToString()
                            ' Known status values get a fixed-width label and a colour. Any other
                            ' value is shown as stored, on silver.
                            Case "회원"

                                txtMemberStatus.Text = "회    원"
                                txtMemberStatus.BackColor = Color.MediumSeaGreen
                            Case "신규"

                                txtMemberStatus.Text = "신    규"
                                txtMemberStatus.BackColor = Color.DodgerBlue
                            Case "만기"

                                txtMemberStatus.Text = "만    기"
                                txtMemberStatus.BackColor = Color.OrangeRed
                            Case "미등록"

                                txtMemberStatus.Text = "미 등 록"
                                txtMemberStatus.BackColor = Color.OrangeRed
                            Case "비회원"

                                txtMemberStatus.Text = "비 회 원"
                                txtMemberStatus.BackColor = Color.Silver
                            Case Else

                                txtMemberStatus.Text = r("MemberStatus").ToString()
                                txtMemberStatus.BackColor = Color.Silver
                        End Select

                        txtMemberNo.Text = r("MemberNo").ToString()
                        txtMemberName.Text = r("MemberName").ToString()

                        ' Font size shrinks with name length so long names still fit. For example,
                        ' a 3-character name gets 16pt, 9 characters give 12pt and 11 or more give
                        ' 9pt.
                        If txtMemberName.Text.Length < 8 Then
                            txtMemberName.Font = New Font(txtMemberName.Font.Name, 16, FontStyle.Bold)
                        ElseIf txtMemberName.Text.Length < 11 Then
                            txtMemberName.Font = New Font(txtMemberName.Font.Name, 12, FontStyle.Bold)
                        Else
                            txtMemberName.Font = New Font(txtMemberName.Font.Name, 9, FontStyle.Bold)
                        End If

                        '성별여부에 따라 색깔변경
                        Select Case CInt(r("Gender"))
                            ' Gender 0 and 1 each get their own background colour, and anything
                            ' else is silver. A DBNull here makes CInt throw, which ends the whole
                            ' refresh in the Catch block.
                            Case 0
                                txtMemberName.BackColor = Color.FromArgb(246, 146, 216)
                            Case 1
                                txtMemberName.BackColor = Color.FromArgb(70, 146, 216)
                            Case Else
                                txtMemberName.BackColor = Color.Silver
                        End Select


                        Select Case CInt(r("AgeRange"))
                            ' -1 leaves the age label empty and 0 gives the infant label. Decades
                            ' 10 to 80 get a decade label, and any other number is shown raw, so
                            ' 90 shows as "90".
                            Case -1
                            Case 0 : stAge &= "영유아"
                            Case 10 : stAge &= "10대"
                            Case 20 : stAge &= "20대"
                            Case 30 : stAge &= "30대"
                            Case 40 : stAge &= "40대"
                            Case 50 : stAge &= "50대"
                            Case 60 : stAge &= "60대"
                            Case 70 : stAge &= "70대"
                            Case 80 : stAge &= "80대"
                            Case Else : stAge &= CStr(CInt(r("AgeRange")))

                        End Select

                        ' Only the age label goes into this box. No gender text is added to it.
                        txtGenderAge.Text = stAge

                        txtNickName.Text = r("NickName").ToString()
                        txtMemberGroup.Text = r("GroupName").ToString()

                        ' An empty assigned-user name is shown as the "미지정" placeholder rather
                        ' than left blank.
                        If r("UserName").ToString().Length = 0 Then
                            txtUserName.Text = "미지정"
                        Else
                            txtUserName.Text = r("UserName").ToString()
                        End If

                        txtRegReason.Text = r("RegReason").ToString()
                        txtAdverChannel.Text = r("AdverChannel").ToString()
                        ' Car name and number are joined with a space and trimmed, so a missing
                        ' half leaves no stray space and both missing gives an empty box.
                        txtCarInfo.Text = (r("CarName").ToString() & " " & r("CarNumber").ToString()).Trim

                        txtMobile1.Text = r("Mobile").ToString().fnFormatPhoneNumber()
                        txtTelNum.Text = r("TelNum").ToString().fnFormatPhoneNumber()
                        txtFaxNum.Text = r("FaxNum").ToString().fnFormatPhoneNumber()
                        txtEmail.Text = r("Email").ToString()
                        txtHomepage.Text = r("Homepage").ToString()

                        ' The homepage button carries its target in Tag. It is disabled when there
                        ' is no homepage, so its handler always gets a non-empty value.
                        If r("Homepage").ToString().Length > 0 Then
                            btnHomepageView.Tag = r("Homepage").ToString()
                            btnHomepageView.Enabled = True
                        Else
                            btnHomepageView.Tag = ""
                            btnHomepageView.Enabled = False
                        End If

                        ' Birth and wedding parts are passed as separate integers to
                        ' fnFormatBirthday. A DBNull in any of them throws at CInt.
                        txtBirthday.Text = fnFormatBirthday(CInt(r("BirthYear")), CInt(r("BirthMonth")), CInt(r("BirthDay")), False)
                        txtWeddingDay.Text = fnFormatBirthday(CInt(r("WeddingYear")), CInt(r("WeddingMonth")), CInt(r("WeddingDay")), False)

                        txtEtcInfo1.Text = r("EtcInfo1").ToString()
                        txtEtcInfo2.Text = r("EtcInfo2").ToString()
                        ' RegDate must convert to a date here and again for the period below.
                        ' EndDate is shown exactly as the procedure returns it.
                        txtRegDate.Text = fnFormatDate(CDate(r("RegDate")))
                        txtEndDate.Text = r("EndDate").ToString()

                        txtBodyCheckDay.Text = fnFormatDate(r("BodyCheckDay"))

                        txtMemberPoint.Text = fnFormatComma(r("MemberPoint").ToString())

                        ' Under 30 days since registration always shows "약 1개월". Otherwise
                        ' DateDiff counts month boundaries crossed: registered on the 15th of
                        ' January and viewed on 1 March is 45 days, which gives 2 and shows "약
                        ' 2개월".
                        intProgramPeriod = CInt(DateDiff(DateInterval.Day, CDate(r("RegDate")), Now()))

                        If intProgramPeriod < 30 Then
                            txtProgramPeriod.Text = "약 1개월"
                        Else
                            intProgramPeriod = CInt(DateDiff(DateInterval.Month, CDate(r("RegDate")), Now()))
                            txtProgramPeriod.Text = "약 " & intProgramPeriod & "개월"
                        End If

                        ' A non-empty zip is prefixed in parentheses, as "(12345) address". The
                        ' map button below gets the bare address without the zip.
                        If r("MemberZip").ToString().Length > 0 Then
                            txtMemberAddr.Text = "(" & r("MemberZip").ToString() & ") " & r("MemberAddr").ToString()
                        Else
                            txtMemberAddr.Text = r("MemberAddr").ToString()
                        End If

                        If r("MemberAddr").ToString().Length > 0 Then
                            btnMapView.Tag = r("MemberAddr").ToString()
                            btnMapView.Enabled = True
                        Else
                            btnMapView.Tag = ""
                            btnMapView.Enabled = False
                        End If

                        ' The toggle state and the consent or refusal label both come from the
                        ' same SmsTF value.
                        txtSmsTF.SetOnOff = CBool(r("SmsTF"))

                        If CBool(r("SmsTF")) = True Then
                            txtSmsTF.Text = "수신 동의"
                        Else
                            txtSmsTF.Text = "수신 거부"
                        End If

                        txtJobName.Text = r("JobName").ToString()
                        txtCompanyTitle.Text = r("CompanyTitle").ToString()
                        txtJobPart.Text = r("JobPart").ToString()

                        txtJobPosition.Text = r("JobPosition").ToString()
                        txtCompanyTel.Text = r("CompanyTel").ToString().fnFormatPhoneNumber()
                        txtCompanyFax.Text = r("CompanyFax").ToString().fnFormatPhoneNumber()

                        txtCompanyAddr.Text = r("CompanyAddr").ToString()

                        ' Call and fax buttons depend on the formatted text, so a number that
                        ' formats to an empty string also disables its button.
                        btnCallMobile1.Enabled = txtMobile1.Text.Length > 0
                        btnCallTel.Enabled = txtTelNum.Text.Length > 0
                        btnCallCompanyTel.Enabled = txtCompanyTel.Text.Length > 0

                        btnFaxSend.Enabled = txtFaxNum.Text.Length > 0
                        btnFaxSendCompany.Enabled = txtCompanyFax.Text.Length > 0

                        ' The photo control receives the member key, whether a photo exists and
                        ' its registration date. PhotoRegDate must convert to a date even when
                        ' PhotoTF is false.
                        UcMemberPhoto1.fnSetMemberPhoto(CInt(r("MemberKey")), CBool(r("PhotoTF")), CDate(r("PhotoRegDate")))

                    Next
                Else
                    ' No detail row means the member no longer exists. The key becomes -2, the
                    ' name box shows a deleted label and the panels lock. The later queries still
                    ' run with -2.
                    intMemberKey = -2
                    txtMemberName.Text = "삭제된 회원"
                    pnlBase.Enabled = False
                    pnlDetail.Enabled = False
                    pnlMemberMemo.Enabled = False

                End If


                ' The summary row supplies the current program, today's in and out times, the
                ' latest payment, the uncollected amount and the coaching day.
                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_SUMMARY",
                                                  New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                  New SqlParameter("@MemberKey", intMemberKey)
                                                  )

                ' This stays 0 when the summary is empty, which skips the coaching query below.
                Dim intWorkoutCoaching As Integer = 0
                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        ' btnDetail keeps the program key in Tag for its own handler.
                        btnDetail.Tag = r("ProgramKey")

                        If r("ProgramName").ToString.Length > 0 Then
                            txtSummaryProgramName.Text = r("ProgramName").ToString
                        Else
                            txtSummaryProgramName.Text = "프로그램 없음"
                        End If

                        ' Unlimited programs show only the end date. Counted ones append the
                        ' remainder, so RemainCount 5 adds " (5회 남음)".
                        If CBool(r("UnlimitTF")) Then
                            txtSummaryProgramEndDate.Text = r("EndDate").ToString
                        Else
                            txtSummaryProgramEndDate.Text = r("EndDate").ToString & " (" & r("RemainCount") & "회 남음)"
                        End If

                        txtSummaryTodayIn.Text = r("TodayIn").ToString
                        txtSummaryTodayOut.Text = r("TodayOut").ToString
                        txtSummaryRecentPay.Text = r("RecentPay").ToString
                        txtSummaryUncollect.Text = r("Uncollect").ToString
                        intWorkoutCoaching = CInt(r("CoachingDay"))
                    Next
                End If


                ' The payment total box is updated only when a row returns. With no row it keeps
                ' whatever it showed before.
                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_SUM",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey)
                                                      )

                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        txtMemberPaySum.Text = fnFormatComma(r("PayPrice").ToString)
                    Next
                End If

                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_WEEK",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey)
                                                      )


                Dim intThisWeekAttSum As Integer = 0

                ' All seven day icons are reset to -1 (no image) before filling, so days the query
                ' does not cover stay blank.
                imgAttSun.ImageIndex = -1
                imgAttMon.ImageIndex = -1
                imgAttTue.ImageIndex = -1
                imgAttWed.ImageIndex = -1
                imgAttThu.ImageIndex = -1
                imgAttFri.ImageIndex = -1
                imgAttSat.ImageIndex = -1

                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        ' Att1 is today, Att2 yesterday and so on back to Sunday, so only Sunday
                        ' up to today are set. On Wednesday, for example, Att1 to Att4 fill Wed,
                        ' Tue, Mon and Sun, and Thu to Sat stay -1. Image 1 means attended (count
                        ' above 0) and image 0 means absent.
                        Select Case Now.DayOfWeek
                            Case DayOfWeek.Sunday
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                            Case DayOfWeek.Monday
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))

                            Case DayOfWeek.Tuesday
                                imgAttTue.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att3")) > 0, 1, 0))

                            Case DayOfWeek.Wednesday
                                imgAttWed.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttTue.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att3")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att4")) > 0, 1, 0))

                            Case DayOfWeek.Thursday
                                imgAttThu.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttWed.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))
                                imgAttTue.ImageIndex = CInt(IIf(CInt(r("Att3")) > 0, 1, 0))
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att4")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att5")) > 0, 1, 0))

                            Case DayOfWeek.Friday
                                imgAttFri.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttThu.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))
                                imgAttWed.ImageIndex = CInt(IIf(CInt(r("Att3")) > 0, 1, 0))
                                imgAttTue.ImageIndex = CInt(IIf(CInt(r("Att4")) > 0, 1, 0))
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att5")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att6")) > 0, 1, 0))

                            Case DayOfWeek.Saturday
                                imgAttSat.ImageIndex = CInt(IIf(CInt(r("Att1")) > 0, 1, 0))
                                imgAttFri.ImageIndex = CInt(IIf(CInt(r("Att2")) > 0, 1, 0))
                                imgAttThu.ImageIndex = CInt(IIf(CInt(r("Att3")) > 0, 1, 0))
                                imgAttWed.ImageIndex = CInt(IIf(CInt(r("Att4")) > 0, 1, 0))
                                imgAttTue.ImageIndex = CInt(IIf(CInt(r("Att5")) > 0, 1, 0))
                                imgAttMon.ImageIndex = CInt(IIf(CInt(r("Att6")) > 0, 1, 0))
                                imgAttSun.ImageIndex = CInt(IIf(CInt(r("Att7")) > 0, 1, 0))
                        End Select
                    Next
                End If
                ' The weekly total counts only icons at index 1. Blank (-1) and absent (0) days
                ' add nothing, so attending Monday and Wednesday shows "2일".
                If imgAttSat.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttFri.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttThu.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttWed.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttTue.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttMon.ImageIndex = 1 Then intThisWeekAttSum += 1
                If imgAttSun.ImageIndex = 1 Then intThisWeekAttSum += 1
                imgAttSum.Text = CStr(intThisWeekAttSum) & "일"


                ' Cleared on every refresh, so a member without coaching shows an empty plan
                ' instead of the previous member's.
                txtTodayHealth.Text = ""

                If intWorkoutCoaching > 0 Then

                    dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey),
                                                      New SqlParameter("@CoachDay", intWorkoutCoaching)
                                                      )

                    If dtMember.Rows.Count > 0 Then
                        For Each r As DataRow In dtMember.Rows
                            ' A blank line separates entries. Each entry is "N단계", a line break,
                            ' and the plan, followed by " - intensity" only when an intensity is
                            ' present.
                            If txtTodayHealth.Text.Length > 0 Then txtTodayHealth.AppendText(ControlChars.CrLf)
                            If r("HealthIntensity").ToString.Length = 0 Then
                                txtTodayHealth.AppendText(r("CoachStep") & "단계" & ControlChars.CrLf & r("HealthPlan") & ControlChars.CrLf)
                            Else
                                txtTodayHealth.AppendText(r("CoachStep") & "단계" & ControlChars.CrLf & r("HealthPlan") & " - " & r("HealthIntensity") & ControlChars.CrLf)
                            End If
                        Next
                    End If
                End If



                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CARD_SELECT",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey)
                                                      )

                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        ' An empty card number shows the gray "미등록" label. With no row at all, the
                        ' card box is left as it was.
                        If (r("CardNumber").ToString.Length > 0) Then
                            txtCardNumber.Text = r("CardNumber").ToString
                            txtCardNumber.ForeColor = Color.MediumSeaGreen
                        Else
                            txtCardNumber.Text = "미등록"
                            txtCardNumber.ForeColor = Color.Gray
                        End If
                    Next
                End If

                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey),
                                                      New SqlParameter("@UseTF", 1)
                                                      )

                ' The locker box defaults to Tag 0 with a gray "미등록" label. Only the first in-use
                ' locker row replaces this, and Exit For ignores any further ones.
                txtLockerInfo.Tag = 0
                txtLockerInfo.Text = "미등록"
                txtLockerInfo.ForeColor = Color.Gray
                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        txtLockerInfo.Tag = CInt(r("MemberLockerKey"))
                        txtLockerInfo.Text = r("LockerName").ToString & " " & r("LockerNumber").ToString
                        txtLockerInfo.ForeColor = Color.MediumSeaGreen
                        Exit For
                    Next
                End If

                dtMember = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_WEAR_SELECT",
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                      New SqlParameter("@MemberKey", intMemberKey),
                                                      New SqlParameter("@UseTF", 1)
                                                      )

                ' The wear box follows the same pattern: Tag 0 and a gray "미사용" label by default,
                ' with the first in-use row supplying its key and name.
                txtWearInfo.Tag = 0
                txtWearInfo.Text = "미사용"
                txtWearInfo.ForeColor = Color.Gray
                If dtMember.Rows.Count > 0 Then
                    For Each r As DataRow In dtMember.Rows
                        txtWearInfo.Tag = CInt(r("MemberWearKey"))
                        txtWearInfo.Text = r("WearName").ToString
                        txtWearInfo.ForeColor = Color.MediumSeaGreen
                        Exit For
                    Next
                End If

            Catch ex As Exception
                ' Any failure in any query or conversion skips the remaining steps and is reported
                ' together with this control's Text.
                fnErrorReport(Me.Text, ex)
            Finally
                ' The default cursor is restored whether the refresh finished or failed.
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub

End Class
