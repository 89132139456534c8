' Shows and edits one member's details: the call history, the contact and photo actions, memo
' saving, and the program, payment and reservation lists. Most actions work from intMemberKey, and
' the guards treat a zero key as no member selected. Actions that change data call FUNC_MEMBER or
' FUNC_POINT routines and reload the panel through update_info or update_info_detail only when
' those return True. The program, payment and reservation lists share one selected-row key,
' intMemberDataKey, which the selection handlers write and the modify and remove routines read. A
' photo change makes a resized local JPEG, uploads or deletes it over FTP, and updates the
' member's photo status.
Imports Newtonsoft.Json
Imports FluentFTP
Imports System.IO
Imports System.Drawing.Drawing2D
Imports RiverControl

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Fills the call list for the current member and date range from CS_MEMBER_CALL_SELECT, then
    ''' writes a summary of totals per kind into the status strip below it.
    ''' </summary>
    Private Sub UpdateList_Member_Call()

        ' Does nothing until the load flag is set, so date-picker events raised while the control
        ' is still being built do not start a query.
        If Me.FORM_LOAD_COMPLETE_TF = True Then

            Try
                Me.Cursor = Cursors.WaitCursor


                ' The start and end dates come from the date picker's range helpers, so the query
                ' returns only calls inside that range for this member under the logged-in user.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CALL_SELECT",
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                New SqlClient.SqlParameter("@StartDate", dtpMemberCallDate.fnGetStartDate),
                                                New SqlClient.SqlParameter("@EndDate", dtpMemberCallDate.fnGetEndDate)
                                                )

                ' BeginUpdate stops the list from repainting on every added row; the Finally block
                ' always calls EndUpdate, so an error cannot leave the list frozen.
                Me.lvMemberInfoCall.BeginUpdate()
                Me.lvMemberInfoCall.Items.Clear()

                ' Counters for the summary strip. SMS, received and sent are exclusive and each
                ' row adds to exactly one of them, while missed is counted separately on top of
                ' those.
                Dim intSMS As Integer = 0
                Dim intReceive As Integer = 0
                Dim intSend As Integer = 0
                Dim intMiss As Integer = 0

                If dtData.Rows.Count > 0 Then

                    For Each row As DataRow In dtData.Rows

                        With Me.lvMemberInfoCall.Items.Add("", 0)
                            .UseItemStyleForSubItems = False
                            ' Each item keeps its whole source row in an RcCode tag, so other code
                            ' can read any column without querying again.
                            .Tag = New RcCode("", row)

                            ' SmsTF is checked first, so a row flagged both as SMS and as received
                            ' is counted only as SMS; a row with neither flag is treated as sent.
                            If CBool(row("SmsTF")) Then
                                .Text = "문자"
                                .ForeColor = Color.MediumSeaGreen
                                intSMS += 1

                            ElseIf CBool(row("ReceiveTF")) Then
                                .Text = "수신"
                                .ForeColor = Color.OrangeRed
                                intReceive += 1

                            Else
                                .Text = "발신"
                                .ForeColor = Color.DodgerBlue
                                intSend += 1

                            End If

                            ' RegDate fills two columns, one for month and day and one for hour
                            ' and minute, so the list can show date and time separately.
                            .SubItems.Add(CDate(row("RegDate")).ToString("MM월 dd일"))
                            .SubItems.Add(CDate(row("RegDate")).ToString("HH시 mm분"))

                            '전화
                            .SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("PhoneNumber").ToString))

                            '메모
                            .SubItems.Add(row("CallEtcMemo").ToString)

                            '통화
                            If CBool(row("MissTF")) Then
                                ' A missed call shows the missed label in red in place of a
                                ' duration. UseItemStyleForSubItems is off, so this colour applies
                                ' to this cell only.
                                .SubItems.Add("부재").ForeColor = Color.OrangeRed
                                intMiss += 1
                            Else

                                ' Values under 60 are shown with the seconds suffix. Larger values
                                ' are divided by 60 and shown with the minutes suffix. CInt rounds
                                ' half to even, so 90 gives 1.5 and shows 2, and 150 gives 2.5 and
                                ' shows 2.
                                If CInt(row("CallTimeMinute")) < 60 Then
                                    .SubItems.Add(row("CallTimeMinute").ToString & "초")
                                Else
                                    .SubItems.Add(CStr(CInt(row("CallTimeMinute") / 60)) & "분")
                                End If

                            End If

                            '종류
                            If CBool(row("MobileTF")) Then
                                ' MobileTF decides whether the call is labelled as coming from the
                                ' app or from the PC client.
                                .SubItems.Add("APP")
                            Else
                                .SubItems.Add("PC")
                            End If

                        End With

                    Next

                End If

                ' The strip is cleared and rewritten even when no rows come back, so with zero
                ' rows every total shows 0.
                Me.stMemberInfoCall.fnClear()
                ' The first total is the full row count, which equals SMS plus received plus sent.
                ' Missed calls are already inside those three.
                Me.stMemberInfoCall.fnSetText1("검색 " & RcUserLib.fnFormatComma(CStr(dtData.Rows.Count)) & "건")
                Me.stMemberInfoCall.fnSetText2("수신 " & RcUserLib.fnFormatComma(CStr(intReceive)) & "건")
                Me.stMemberInfoCall.fnSetText3("발신 " & RcUserLib.fnFormatComma(CStr(intSend)) & "건")
                Me.stMemberInfoCall.fnSetText4("부재 " & RcUserLib.fnFormatComma(CStr(intMiss)) & "건")
                Me.stMemberInfoCall.fnSetText5("문자 " & RcUserLib.fnFormatComma(CStr(intSMS)) & "건")

            Catch ex As Exception
                ' Errors are reported and not raised again, so a failed query leaves the list
                ' empty or partly filled.
                FUNC_COMMON.fnErrorReport(Me.Text, ex)

            Finally
                Me.lvMemberInfoCall.EndUpdate()
                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Clicking the member name opens the full member edit dialog with the panel's parent form as
    ''' owner.
    ''' </summary>
    Private Sub txtMemberName_Click(sender As Object, e As EventArgs) Handles txtMemberName.Click

        FUNC_MEMBER.fnMemberModify(Me.ParentForm, intMemberKey)

    End Sub

    Private Sub btnCallMobile1_Click(sender As Object, e As EventArgs) Handles btnCallMobile1.Click
        ' The three call buttons differ only in which text box supplies the number passed on.
        Call sbKtCall(txtMobile1.Text)
    End Sub

    Private Sub btnCallTel_Click(sender As Object, e As EventArgs) Handles btnCallTel.Click
        Call sbKtCall(txtTelNum.Text)
    End Sub

    Private Sub btnCallCompanyTel_Click(sender As Object, e As EventArgs) Handles btnCallCompanyTel.Click
        Call sbKtCall(txtCompanyTel.Text)
    End Sub
    ''' <summary>
    ''' Raises MemberPhoneCall for whoever handles this control's event; the dialing itself is not
    ''' done here.
    ''' </summary>
    Private Sub sbKtCall(strPhoneNumber As String)

        ' An empty number box raises no event.
        If strPhoneNumber.Length = 0 Then Exit Sub

        RaiseEvent MemberPhoneCall(Me.intMemberKey, strPhoneNumber)

    End Sub

    ''' <summary>
    ''' Opens the shared card dialog for the current member and reloads the member info only when
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub btnCardModify_Click(sender As Object, e As EventArgs) Handles btnCardModify.Click

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("출입 카드를 변경할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' frmCard is one shared form instance, so the member key must be set before each
        ' ShowDialog or it keeps the previous member.
        VARS_FORM.frmCard.fnSetMemberKey(Me.intMemberKey)

        If VARS_FORM.frmCard.ShowDialog = DialogResult.OK Then
            Call update_info()
        End If

    End Sub

    Private Sub btnMemberPointAdd_Click(sender As Object, e As EventArgs) Handles btnMemberPointAdd.Click
        Call sbMemberPointAdd()
    End Sub
    Private Sub sbMemberPointAdd()
        ' Reloads the member info only when the point routine returns True, which leaves the panel
        ' as it is if the entry is cancelled or fails.
        If FUNC_POINT.fnMemberPointAdd(intMemberKey, 0) Then
            Call update_info()
        End If
    End Sub

    Private Sub btnFaxSend_Click(sender As Object, e As EventArgs) Handles btnFaxSend.Click
        Call sbFaxSend(Me.txtFaxNum.Text)
    End Sub
    Private Sub btnFaxSendCompany_Click(sender As Object, e As EventArgs) Handles btnFaxSendCompany.Click
        Call sbFaxSend(Me.txtCompanyFax.Text)
    End Sub
    ''' <summary>
    ''' Opens the fax dialog for the current member with the given number. Both text boxes feed this
    ''' method, so the checks cover the home and company fax alike.
    ''' </summary>
    Private Sub sbFaxSend(strFaxNumber As String)

        ' The member check comes first, so with no member selected the user sees the
        ' select-a-member message and not the missing-number one.
        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("팩스를 전송할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If strFaxNumber.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("선택한 회원은 팩스 번호가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            ' Both trailing arguments are passed as empty strings.
            Dim f As New frmFaxSend(intMemberKey, Me.txtMemberName.Text, strFaxNumber, "", "")
            f.ShowDialog()

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnMapView_Click(sender As Object, e As EventArgs) Handles btnMapView.Click

        Try
            ' The button's Tag holds the text passed to the map form. If Tag is Nothing, ToString
            ' throws and the empty Catch suppresses it, so the click does nothing.
            Dim f As New RiverControl.frmMap(btnMapView.Tag.ToString, My.Resources.galnozo_icon_16)
            f.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnHomepageView_Click(sender As Object, e As EventArgs) Handles btnHomepageView.Click

        Try
            ' Opens whatever text the button's Tag holds; any exception is suppressed, as with the
            ' map button.
            RcUserLib.fnShowWebPage(btnHomepageView.Tag.ToString)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Asks how to set the photo. Method 0 picks a local file and uploads it; any other value opens
    ''' the photo request form for this member.
    ''' </summary>
    Private Sub btnMemberPhotoModify_Click(sender As Object, e As EventArgs) Handles btnMemberPhotoModify.Click

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("사진을 등록할 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim p As New frmMemberPhotoSelect

            If p.ShowDialog() = DialogResult.OK Then

                If p.intPhotoMethod = 0 Then
                    Call sbPhotoSelect()
                Else
                    Dim q As New frmPhotoAddReq
                    q.intMemberKey = Me.intMemberKey
                    q.ShowDialog()
                End If

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Lets the user pick an image, scales it to fit within 900 by 600, saves it as the temp JPEG,
    ''' then uploads it over FTP as m_&lt;memberKey&gt;.jpg under the login user's folder.
    ''' </summary>
    Private Sub sbPhotoSelect()

        Try


            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                Dim img As Image
                ' A fixed temp file name is overwritten on every upload. The upload reads from
                ' this file path, so it must be saved before connecting.
                ' GetFullPath gives native GDI+ (Image.Save) the path without backslashes.
                Dim TempPhotoName As String = Path.GetFullPath(VARS.VARS_PATH & "\Temp\MemberTemp.jpg")
                ' Default target size. The branches below replace it with the scaled size, or with
                ' the original size for images that already fit.
                Dim tw As Integer = 900
                Dim th As Integer = 600

                Using fs As Stream = OpenFileDialog1.OpenFile()
                img = Image.FromStream(fs)
                Using img

                ' Only images larger than the box are scaled; smaller images keep their size and
                ' are never enlarged.
                If img.Width > 900 Or img.Height > 600 Then

                    ' Compares aspect ratios using floating-point division. A 1800x900 image has
                    ' ratio 2, above 1.5, so it becomes 900 wide and floor(900*900/1800) = 450
                    ' high. A 1200x1000 image has ratio 1.2, so it becomes floor(600*1200/1000) =
                    ' 720 wide and 600 high.
                    If img.Width / img.Height > 900 / 600 Then
                        tw = 900
                        th = CInt(Math.Floor(900 * img.Height / img.Width))
                    Else
                        tw = CInt(Math.Floor(600 * img.Width / img.Height))
                        th = 600
                    End If

                Else

                    tw = img.Width
                    th = img.Height

                End If

                ' 원본 이미지 생성
                Dim originalImage As New Bitmap(img)

                ' 리사이즈 이미지를 생성
                Dim thumbnailImage = New Bitmap(tw, th)

                ' 썸네일 이미지 생성
                Dim thumbnailGraph As Graphics = Graphics.FromImage(thumbnailImage)
                thumbnailGraph.SmoothingMode = SmoothingMode.HighQuality

                thumbnailGraph.CompositingQuality = CompositingQuality.HighQuality

                thumbnailGraph.InterpolationMode = InterpolationMode.HighQualityBicubic
                ' Draws the whole source rectangle into the target rectangle with bicubic
                ' interpolation, which does the scaling in a single pass.
                thumbnailGraph.DrawImage(originalImage, New Rectangle(0, 0, tw, th), New Rectangle(0, 0, originalImage.Width, originalImage.Height), GraphicsUnit.Pixel)

                thumbnailGraph.Dispose()
                originalImage.Dispose()

                ' Saving as JPEG overwrites the previous temp file, which the upload below then
                ' reads.
                thumbnailImage.Save(TempPhotoName, Imaging.ImageFormat.Jpeg)

                thumbnailImage.Dispose()

                ' The Using blocks close the stream and dispose the image after the save, so the
                ' file is finished before the FTP step starts.
                fs.Close()
                End Using
                End Using

                ' The progress bar is shown only for the upload; the Finally block hides it again
                ' on every path.
                Me.ProgressBar1.Visible = True
                Me.ProgressBar1.Invalidate()

                ' local to remote file upload/transfer
                Using client As New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)


                    ' Progress callback for FluentFTP. The reported percentage is clamped to 0
                    ' through 100 before it is given to ProgressBar.Value, which would throw for a
                    ' value outside its range.
                    Dim progress As New Action(Of FtpProgress)(
                            Sub(p As FtpProgress)
                                If p.Progress = 100 Then
                                    ProgressBar1.Value = 100
                                    Me.ProgressBar1.Invalidate()
                                Else
                                    ProgressBar1.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                    Me.ProgressBar1.Invalidate()
                                End If
                            End Sub
                            )

                    client.Connect()

                    ' The remote path is built from the work dir, then member/<login user
                    ' key>/m_<member key>.jpg. For user key 3 and member 15 that gives
                    ' member/3/m_15.jpg. Overwrite replaces an existing photo, True creates
                    ' missing folders, and no checksum check is done.
                    Dim uploadStatus As FtpStatus = client.UploadFile(TempPhotoName, VARS_FTP.FtpWorkDir & "member/" & VARS_LOGIN_USER_KEY & "/m_" & intMemberKey & ".jpg", _
                                                           FtpRemoteExists.Overwrite, True, FtpVerify.None, progress)

                    '1 성공
                    '0 실패
                    If uploadStatus = FtpStatus.Success Then
                        ' On success, the member's photo flag is set and a work-log entry is
                        ' written before the confirmation is shown.
                        Call FUNC_MEMBER.sbMemberPhotoStatusUpdate(intMemberKey, True)
                        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "회원 사진 등록", intMemberKey)
                        FUNC_MSGBOX.ShowMsg("이미지 업로드가 완료되었습니다.", MsgBoxStyle.Information)

                    ElseIf uploadStatus = FtpStatus.Failed Then
                        ' On failure, the photo control is reset and a retry message is shown. Any
                        ' other status, such as Skipped, shows no message.
                        Me.UcMemberPhoto1.fnInitMemberPhoto()
                        FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)

                    End If

                End Using

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally

            Me.ProgressBar1.Visible = False

        End Try


    End Sub


    ''' <summary>
    ''' Deletes the member photo after confirmation. The photo control and the database flag are
    ''' cleared first, then the server file and the local cached copy are removed, each on a
    ''' best-effort basis.
    ''' </summary>
    Private Sub btnMemberPhotoRemove_Click(sender As Object, e As EventArgs) Handles btnMemberPhotoRemove.Click

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("사진을 삭제할 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            If FUNC_MSGBOX.ShowMsg("회원 사진을 삭제하시겠습니까?" & vbNewLine & "(사진 삭제가 안될 경우 프로그램을 종료하고, 프로그램이 설치된 폴터 아래의 Photo 폴더를 삭제하여 주시기 바랍니다.)", _
                   MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then

                Me.UcMemberPhoto1.fnInitMemberPhoto()

                ' The status flag is cleared before the file deletes, so the member shows no photo
                ' even if the server or local delete fails.
                Call FUNC_MEMBER.sbMemberPhotoStatusUpdate(intMemberKey, False)

                'Server
                Try
                    Using client As New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)
                        client.Connect()
                        ' A failed connection or delete is suppressed by the surrounding Catch,
                        ' and the local delete and the log entry still run.
                        client.DeleteFile(VARS_FTP.FtpWorkDir & "member/" & VARS_LOGIN_USER_KEY & "/m_" & intMemberKey & ".jpg")
                    End Using
                Catch ex As Exception
                End Try

                'Local
                Try
                    ' File.Delete does not throw for a missing file. Access and IO errors, such as
                    ' a file locked by the open photo, are suppressed, which is why the
                    ' confirmation text tells the user how to remove the Photo folder by hand.
                    File.Delete(VARS_PATH & "\Photo\m_" & intMemberKey & ".jpg")
                Catch ex As UnauthorizedAccessException
                Catch ex As IOException
                End Try

                Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "회원 사진 삭제", intMemberKey)
                FUNC_MSGBOX.ShowMsg("회원 사진이 삭제되었습니다.", MsgBoxStyle.Information)

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub
#Region "메모 변경"


    ''' <summary>
    ''' Saves the memo only when a member is selected and blnMemberMemoModifyTF shows the text was
    ''' edited. On success the status label and panel colours return to the saved look.
    ''' </summary>
    Private Sub btnMemoSave_Click(sender As Object, e As EventArgs) Handles btnMemoSave.Click

        If intMemberKey <> 0 Then

            If blnMemberMemoModifyTF = False Then
                FUNC_MSGBOX.ShowMsg("변경된 메모 내용이 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Try
                Me.Cursor = Cursors.WaitCursor

                ' CRLF line breaks are stored as LF. The procedure's scalar must equal 1 for
                ' success, and any other value shows the retry message.
                If CInt(DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_UPDATE_MEMO",
                                                  New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                  New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                  New SqlClient.SqlParameter("@EtcMemo", txtMemberMemo.Text.Replace(vbNewLine, vbLf)))) = 1 Then


                    ' Clearing the flag means a second save without new edits shows the no-changes
                    ' message.
                    blnMemberMemoModifyTF = False
                    Me.txtMemoStatus.Text = "(저장됨)"
                    Me.txtMemoStatus.ForeColor = Color.DodgerBlue

                    Me.pnlMemberMemo.fnSetOutLineColor = Color.SteelBlue
                    Me.pnlMemberMemo.Invalidate()

                    Me.pnlMemberMemoModify.fnSetOutLineColor = Color.SteelBlue
                    Me.pnlMemberMemoModify.fnSetGradientColor = Color.LightCyan

                Else
                    FUNC_MSGBOX.ShowMsg("메모를 저장하지 못하였습니다. 잠시 후 다시 시도해주세요.", MsgBoxStyle.Exclamation)

                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)

            Finally
                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

#End Region

#Region "프로그램 폼"

    ''' <summary>
    ''' The Detail button's Tag holds a program key, which is opened for editing the same way as a
    ''' row selected in the program list.
    ''' </summary>
    Private Sub btnDetail_Click(sender As Object, e As EventArgs) Handles btnDetail.Click


        If FUNC_MEMBER.fnMemberProgramModify(intMemberKey, CInt(btnDetail.Tag)) = True Then
            Call update_info_detail()
        End If

    End Sub

    Private Sub lvMemberProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoProgram.SelectedIndexChanged

        ' intMemberDataKey is shared by the program, payment and reservation lists, so it holds
        ' the key from whichever list last changed its selection. The program, payment and reservation
        ' modify and remove routines reload it from their own list first.
        If lvMemberInfoProgram.SelectedItems.Count = 0 Then
            Me.intMemberDataKey = 0

        Else

            Try

                ' There is no fnCodeExists check here, unlike the payment and reservation
                ' handlers, so a missing ProgramKey column is sent to the error report.
                intMemberDataKey = CInt(RcCode.fnCtype(lvMemberInfoProgram.SelectedItems(0).Tag).fnCodeRow("ProgramKey"))

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)

            End Try


        End If

    End Sub

    ''' <summary>
    ''' The checkbox turns the program date filter on and off and reloads the detail lists either
    ''' way.
    ''' </summary>
    Private Sub chkMemberInfoProgram_CheckedChanged() Handles chkMemberInfoProgram.CheckedChanged
        Me.dtpMemberProgramDate.Enabled = Me.chkMemberInfoProgram.Checked
        Call update_info_detail()
    End Sub

    Private Sub dtpMemberProgramDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberProgramDate.DateValueChanged
        Call update_info_detail()
    End Sub



    Private Sub btnMemberProgramAdd_Click(sender As Object, e As EventArgs) Handles btnMemberProgramAdd.Click

        If FUNC_MEMBER.fnMemberProgramAdd(intMemberKey) = True Then
            Call update_info_detail()
        End If

    End Sub

    Private Sub btnMemberProgramModify_Click(sender As Object, e As EventArgs) Handles btnMemberProgramModify.Click
        Call sbMemberProgramModify()
    End Sub

    Private Sub lvMemberProgram_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoProgram.DoubleClick
        Call sbMemberProgramModify()
    End Sub

    ''' <summary>
    ''' Re-reads the selection first, so intMemberDataKey is the program list's key even if another
    ''' list was used last.
    ''' </summary>
    Private Sub sbMemberProgramModify()

        Call lvMemberProgram_SelectedIndexChanged(Me, EventArgs.Empty)

        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MEMBER.fnMemberProgramModify(intMemberKey, intMemberDataKey) = True Then
            Call update_info_detail()
        End If

    End Sub
    '양도
    Private Sub btnMemberProgramTransfer_Click(sender As Object, e As EventArgs) Handles btnMemberProgramTransfer.Click

        ' Transfer does not re-read the key, so it checks both the stored key and that the program
        ' list still has a selected row.
        If intMemberDataKey = 0 Or lvMemberInfoProgram.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("양도할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A program whose ProductStatus is the ended value cannot be transferred.
        If RcCode.fnCtype(lvMemberInfoProgram.SelectedItems(0).Tag).fnCodeRow("ProductStatus") = "종료" Then
            FUNC_MSGBOX.ShowMsg("종료된 프로그램은 양도할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MEMBER.fnMemberProgramTransfer(intMemberKey, intMemberDataKey) = True Then
            Call update_info_detail()
        End If

    End Sub

    ''' <summary>
    ''' Re-reads the program selection, asks for a final confirmation, and on success clears the
    ''' stored key, writes a delete log entry and reloads.
    ''' </summary>
    Private Sub btnMemberProgramRemove_Click(sender As Object, e As EventArgs) Handles btnMemberProgramRemove.Click

        Call lvMemberProgram_SelectedIndexChanged(Me, EventArgs.Empty)

        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 프로그램을 삭제하시겠습니까?" & vbNewLine & _
                               "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        If FUNC_MEMBER.fnMemberProgramRemove(intMemberDataKey) Then
            ' Resetting the key stops a later action from using the deleted row's key.
            intMemberDataKey = 0
            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 프로그램 삭제", intMemberKey)

            Call Me.update_info_detail()
        End If

    End Sub

    Private Sub btnMemberProgramExcel_Click(sender As Object, e As EventArgs) Handles btnMemberProgramExcel.Click
        ' Exports the program list to Excel under a file name built from the member name, using
        ' the configured code page.
        Call RcExcel.fnExcelOutput(lvMemberInfoProgram, txtMemberName.Text + "_프로그램", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberProgramPrint_Click(sender As Object, e As EventArgs) Handles btnMemberProgramPrint.Click

        ' Prints the program list with its row count as a subtitle and the company title. The
        ' meaning of the trailing 20 is set by RcPrint.
        Dim temp As New RcPrint("프로그램", "", lvMemberInfoProgram.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvMemberInfoProgram, 20)
        temp.sbPrintDocument()

    End Sub

    Private Sub lvMemberPayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoPayment.SelectedIndexChanged

        If lvMemberInfoPayment.SelectedItems.Count = 0 Then
            intMemberDataKey = 0

        Else

            Try
                ' Rows without a PaymentKey column store 0, which the modify and remove routines
                ' treat as no selection.
                If RcCode.fnCtype(lvMemberInfoPayment.SelectedItems(0).Tag).fnCodeExists("PaymentKey") Then
                    intMemberDataKey = RcCode.fnCtype(lvMemberInfoPayment.SelectedItems(0).Tag).fnCodeRow("PaymentKey")
                Else
                    intMemberDataKey = 0
                End If

            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(MyBase.Text, ex)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The checkbox turns the payment date filter on and off and reloads the detail lists.
    ''' </summary>
    Private Sub chkMemberPaymentDate_CheckedChanged() Handles chkMemberPaymentDate.CheckedChanged
        Me.dtpMemberPaymentDate.Enabled = Me.chkMemberPaymentDate.Checked
        Call update_info_detail()
    End Sub

    Private Sub dtpMemberPaymentDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberPaymentDate.DateValueChanged
        Call update_info_detail()
    End Sub


    Private Sub btnMemberPaymentAdd_Click(sender As Object, e As EventArgs) Handles btnMemberPaymentAdd.Click

        If FUNC_MEMBER.fnMemberPaymentAdd(intMemberKey) = True Then
            Call update_info_detail()
        End If

    End Sub

    Private Sub btnMemberPaymentModify_Click(sender As Object, e As EventArgs) Handles btnMemberPaymentModify.Click
        Call sbMemberPaymentModify()
    End Sub

    Private Sub lvMemberPayment_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoPayment.DoubleClick
        Me.sbMemberPaymentModify()
    End Sub

    ''' <summary>
    ''' Same pattern as program modify: re-read the payment selection, stop on key 0, reload on
    ''' success.
    ''' </summary>
    Private Sub sbMemberPaymentModify()

        Call lvMemberPayment_SelectedIndexChanged(Me, EventArgs.Empty)

        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MEMBER.fnMemberPaymentModify(intMemberKey, intMemberDataKey) = True Then
            Call update_info_detail()
        End If

    End Sub

    Private Sub btnMemberPaymentRemove_Click(sender As Object, e As EventArgs) Handles btnMemberPaymentRemove.Click

        Call lvMemberPayment_SelectedIndexChanged(Me, EventArgs.Empty)

        If intMemberDataKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 납부 내역을 삭제하시겠습니까?" & vbNewLine & _
                               "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        ' The stored key is cleared after the delete so it cannot point at the removed payment.
        If FUNC_MEMBER.fnMemberPaymentRemove(intMemberDataKey) Then
            intMemberDataKey = 0
            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 납부 내역 삭제", intMemberKey)

            Call Me.update_info_detail()
        End If


    End Sub

    Private Sub btnMemberPaymentExcel_Click(sender As Object, e As EventArgs) Handles btnMemberPaymentExcel.Click
        ' Exports the payment list to Excel, with the file name built from the member name.
        Call RcExcel.fnExcelOutput(lvMemberInfoPayment, txtMemberName.Text + "_납부", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberPaymentPrint_Click(sender As Object, e As EventArgs) Handles btnMemberPaymentPrint.Click
        Dim temp As New RcPrint("납부", "", lvMemberInfoPayment.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvMemberInfoPayment, 20)
        temp.sbPrintDocument()
    End Sub

    Private Sub lvMemberInfoReserve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoReserve.SelectedIndexChanged

        If lvMemberInfoReserve.SelectedItems.Count = 0 Then
            intMemberDataKey = 0
        Else

            Try
                ' Same as the payment handler, but reads ReserveKey, and 0 when that column is
                ' absent.
                If RcCode.fnCtype(lvMemberInfoReserve.SelectedItems(0).Tag).fnCodeExists("ReserveKey") Then
                    intMemberDataKey = RcCode.fnCtype(lvMemberInfoReserve.SelectedItems(0).Tag).fnCodeRow("ReserveKey")
                Else
                    intMemberDataKey = 0
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(MyBase.Text, ex)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The checkbox turns the reservation date filter on and off and reloads the detail lists.
    ''' </summary>
    Private Sub chkMemberReserveDate_CheckedChanged() Handles chkMemberReserveDate.CheckedChanged
        Me.dtpMemberReserveDate.Enabled = Me.chkMemberReserveDate.Checked
        Call update_info_detail()
    End Sub

    Private Sub dtpMemberReserveDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberReserveDate.DateValueChanged
        Call update_info_detail()
    End Sub


#End Region

End Class
