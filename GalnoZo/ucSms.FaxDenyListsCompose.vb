' Fills three list views from stored procedures: daily call counts with a matching chart, fax send
' history and the deny list. It also handles selection and compose actions for the SMS member
' list, and attaches an MMS image. Each UpdateList method writes its query result to the shared dt
' field, clears and refills its list inside BeginUpdate/EndUpdate, and restores the cursor in
' Finally even when an error is reported. The image attach and remove handlers set or clear
' strMmsFileName, strMmsUUID and the preview, and both end by calling sbContentsLengthCal.
Imports System.Data.SqlClient
Imports System.IO
Imports RiverControl
Imports RiverControl.RcUserLib

Partial Public Class ucSms
    Inherits uc00UserControl

    ''' <summary>
    ''' Builds one row per day returned for the date range and adds the in, out and missed counts of
    ''' that day as points in three chart series, with the day as the X value.
    ''' </summary>
    Private Sub UpdateList_CallStatus()
        Dim intMinute, intRowCount As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            ' dt is a shared field, so this result replaces whatever the fax or deny list loaded
            ' last.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CALL_SELECT_STATUS", New SqlParameter() {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), New SqlParameter("@StartDate", dtpCallStatusDate.fnGetStartDate()), New SqlParameter("@EndDate", dtpCallStatusDate.fnGetEndDate())})

            lvSmsCallStatus.BeginUpdate()
            lvSmsCallStatus.Items.Clear()
            ' The three series are cleared along with the list, so the chart never keeps points
            ' from an earlier date range.
            Chart1.Series("Series1").Points.Clear()
            Chart1.Series("Series2").Points.Clear()
            Chart1.Series("Series3").Points.Clear()

            intMinute = 0
            intRowCount = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intRowCount = intRowCount + 1
                    Dim item As ListViewItem = lvSmsCallStatus.Items.Add("", 0)
                    ' Turning this off lets each subitem keep its own ForeColor, which the green,
                    ' blue and orange count columns below rely on.
                    item.UseItemStyleForSubItems = False
                    item.Tag = New RcCode("", dr)
                    item.Text = dr("RegDay") & "일"
                    item.SubItems.Add(dr("InCount").ToString()).ForeColor = Color.MediumSeaGreen
                    item.SubItems.Add(dr("OutCount").ToString()).ForeColor = Color.RoyalBlue
                    item.SubItems.Add(dr("MissCount").ToString()).ForeColor = Color.OrangeRed
                    item.SubItems.Add(dr("CallCount").ToString())

                    ' CallTime is divided by 60 and rounded to whole minutes. Math.Round rounds
                    ' halves to even, so 150 gives 2.5 and then 2, and 210 gives 3.5 and then 4. A
                    ' result of 0 is shown as a blank cell, not "0".
                    intMinute = CInt(Math.Round(dr("CallTime") / 60))
                    If intMinute = 0 Then
                        item.SubItems.Add("")
                    Else
                        item.SubItems.Add(intMinute.ToString())
                    End If

                    ' Average minutes per call: CallTime 600 with CallCount 4 gives 600 / 60 / 4 =
                    ' 2.5, which rounds to 2. A zero result is blank here too.
                    intMinute = CInt(Math.Round(dr("CallTime") / 60 / dr("CallCount")))
                    If intMinute = 0 Then
                        item.SubItems.Add("")
                    Else
                        item.SubItems.Add(intMinute.ToString())
                    End If

                    Chart1.Series("Series1").Points.AddXY(CInt(dr("RegDay")), CInt(dr("InCount")))
                    Chart1.Series("Series2").Points.AddXY(CInt(dr("RegDay")), CInt(dr("OutCount")))
                    Chart1.Series("Series3").Points.AddXY(CInt(dr("RegDay")), CInt(dr("MissCount")))
                    item = Nothing
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvSmsCallStatus.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the fax history for the chosen date range and keyword, and reports per-row progress
    ''' through BackgroundWorker1 while filling the list.
    ''' </summary>
    Private Sub UpdateList_Fax()
        Dim intSuccess, intFail, intWait, intRow As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The login user key is passed as both CompanyKey and UserIdx, and ProgramCode is a
            ' fixed value.
            dt = DBCONN.fnGetExecProcSelect(2, "CO_SMS_FAX..USP_Fax_SELECT_FOR_List", New SqlParameter() {New SqlParameter("@ProgramCode", "GalnoZo"), New SqlParameter("@CompanyKey", VARS.VARS_LOGIN_USER_KEY), New SqlParameter("@UserIdx", VARS.VARS_LOGIN_USER_KEY), New SqlParameter("@StartDate", dtpFaxFade.fnGetStartDate()), New SqlParameter("@EndDate", dtpFaxFade.fnGetEndDate()), New SqlParameter("@Keyword", txtFaxKeyword.Text)})

            lvSmsFaxList.BeginUpdate()
            lvSmsFaxList.Items.Clear()
            statusFax.fnClear()

            intSuccess = 0
            intFail = 0
            intWait = 0
            intRow = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intRow = intRow + 1
                    ' Progress is the floored percentage of rows done: row 1 of 3 gives 33, and
                    ' the last row always gives 100.
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor(intRow / dt.Rows.Count * 100)))

                    Dim item As ListViewItem = lvSmsFaxList.Items.Add("", 0)
                    item.UseItemStyleForSubItems = False
                    item.Tag = New RcCode("", dr)
                    ' A SendDate later than the current time marks a scheduled send, so the first
                    ' column shows a label in place of the date.
                    If CDate(dr("SendDate")) > Now Then
                        item.Text = "예약"
                    Else
                        item.Text = RcUserLib.fnFormatDate(CDate(dr("SendDate")))
                    End If
                    item.SubItems.Add(RcUserLib.fnFormatTime(CDate(dr("SendDate"))))
                    ' Rows whose MemberKey is -1 have their name drawn in light gray, and all
                    ' others in black.
                    item.SubItems.Add(dr("MemberName").ToString()).ForeColor = IIf(dr("MemberKey") = -1, Color.LightGray, Color.Black)
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Fax").ToString()))
                    item.SubItems.Add(dr("FaxTitle").ToString())

                    Dim strResult As String = dr("Rlst").ToString().Trim()
                    ' Rlst "-" or "0" shows the state text and colour and counts as waiting. Any
                    ' other value shows the result text and colour.
                    If strResult = "-" OrElse strResult = "0" Then
                        intWait += 1
                        item.SubItems.Add(dr("StateText").ToString()).ForeColor = Color.FromArgb(CInt(dr("StatusColor")))
                    Else
                        item.SubItems.Add(dr("ResultText").ToString()).ForeColor = Color.FromArgb(CInt(dr("ColorNumber")))
                    End If
                    item.SubItems.Add(dr("FileNameReal").ToString())
                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("CallBack").ToString()))
                    item = Nothing
                Next
            End If

            ' The four status texts are written after the loop, each count formatted with
            ' thousands separators.
            statusFax.fnSetText1("검색 " & RcUserLib.fnFormatComma(CStr(dt.Rows.Count)) & "건")
            statusFax.fnSetText2("성공 " & RcUserLib.fnFormatComma(CStr(intSuccess)) & "건")
            statusFax.fnSetText3("실패 " & RcUserLib.fnFormatComma(CStr(intFail)) & "건")
            statusFax.fnSetText4("대기 " & RcUserLib.fnFormatComma(CStr(intWait)) & "건")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvSmsFaxList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the deny list for the login user and keyword, and reports progress the same way as the
    ''' fax list.
    ''' </summary>
    Private Sub UpdateList_Deny()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Percent signs are removed from the typed keyword before it is sent as
            ' @SearchKeyword.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_080DENY_SELECT", New SqlParameter() {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY), New SqlParameter("@SearchKeyword", txtDenyKeyword.Text.Replace("%", ""))})

            lvDenyList.BeginUpdate()
            lvDenyList.Items.Clear()

            Dim intRow As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intRow = intRow + 1
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor(intRow / dt.Rows.Count * 100)))

                    ' item is typed As Object, so the member calls below are bound at run time.
                    ' The image index comes from Gender: 1 gives 10, 0 gives 9, and any other
                    ' value gives 0.
                    Dim item As Object = lvDenyList.Items.Add("", IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0)))
                    item.UseItemStyleForSubItems = False
                    item.Tag = New RcCode("", dr)
                    item.Text = dr("MemberNo").ToString()

                    ' An empty MemberName shows a light-gray placeholder, so the name column is
                    ' never left blank.
                    If dr("MemberName").ToString().Length > 0 Then
                        item.SubItems.Add(dr("MemberName").ToString()).ForeColor = IIf(dr("MemberKey") = -1, Color.LightGray, Color.Black)
                    ElseIf dr("MemberName").ToString().Length = 0 Then
                        item.SubItems.Add("(모름)").ForeColor = Color.LightGray
                    End If

                    item.SubItems.Add(dr("NickName").ToString())

                    ' A GroupBackColor of 0 leaves the subitem's default background, and any other
                    ' value is used as an ARGB colour.
                    If CInt(dr("GroupBackColor")) <> 0 Then
                        item.SubItems.Add(dr("GroupName").ToString()).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                    Else
                        item.SubItems.Add(dr("GroupName").ToString())
                    End If

                    ' Gender maps to the same three cases as the image index: 1, 0, or anything
                    ' else.
                    Select Case CInt(dr("Gender"))
                        Case 1
                            item.SubItems.Add("남").ForeColor = Color.DodgerBlue
                        Case 0
                            item.SubItems.Add("여").ForeColor = Color.OrangeRed
                        Case Else
                            item.SubItems.Add("모름").ForeColor = Color.Silver
                    End Select

                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString()))
                    item.SubItems.Add(dr("SmsMessage").ToString())
                    item.SubItems.Add(RcUserLib.fnFormatDateTime(CDate(dr("SendDate")), "yyyy-MM-dd HH:mm"))
                    item.SubItems.Add(RcUserLib.fnFormatDateTime(CDate(dr("DenyDate")), "yyyy-MM-dd HH:mm"))
                    item = Nothing
                Next
            End If

            ' The status bar is cleared and only its first text, the row count, is set again.
            slDeny.fnClear()
            slDeny.fnSetText1("검색 " & RcUserLib.fnFormatComma(CStr(dt.Rows.Count)) & "건")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            lvDenyList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The refresh button, Enter in the keyword box and the search button all rerun update_list.
    ''' </summary>
    Private Sub btnNoticeRefresh_Click(sender As Object, e As EventArgs) Handles btnNoticeRefresh.Click
        update_list()
    End Sub

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        update_list()
    End Sub

    Private Sub btnMemberPopup_Click(sender As Object, e As EventArgs) Handles btnMemberPopup.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Select all, deselect all and reverse act only on the check state of the lvSmsMember items,
    ''' not on their order.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        For Each item As ListViewItem In lvSmsMember.Items
            item.Checked = True
        Next
    End Sub

    Private Sub btnDeSelectAll_Click(sender As Object, e As EventArgs) Handles btnDeSelectAll.Click
        For Each item As ListViewItem In lvSmsMember.Items
            item.Checked = False
        Next
    End Sub

    Private Sub btnSelectReverse_Click(sender As Object, e As EventArgs) Handles btnSelectReverse.Click
        For Each item As ListViewItem In lvSmsMember.Items
            item.Checked = Not item.Checked
        Next
    End Sub

    ''' <summary>
    ''' Unchecks every checked member whose SmsTF is false or null. Unchecked items are left as they
    ''' are, so this only narrows the current selection.
    ''' </summary>
    Private Sub btnAutoReleaseDeny_Click(sender As Object, e As EventArgs) Handles btnAutoReleaseDeny.Click
        Try
            lvSmsMember.BeginUpdate()
            For Each item As ListViewItem In lvSmsMember.Items
                ' A null SmsTF counts as not opted in, so the item is unchecked as well.
                If item.Checked AndAlso (IsDBNull(RcCode.fnCtype(item.Tag).fnCodeRow("SmsTF")) OrElse Not CBool(RcCode.fnCtype(item.Tag).fnCodeRow("SmsTF"))) Then
                    item.Checked = False
                End If
            Next
        Catch ex As Exception
        Finally
            ' EndUpdate is in Finally, so the list resumes drawing even when reading a row throws.
            lvSmsMember.EndUpdate()
        End Try
    End Sub

    Private Sub btnAutoReleaseDenyMarketing_Click(sender As Object, e As EventArgs) Handles btnAutoReleaseDenyMarketing.Click
        Try
            lvSmsMember.BeginUpdate()
            For Each item As ListViewItem In lvSmsMember.Items
                ' Same as the SMS opt-out release, but keyed on AdverTF. A null value is
                ' unchecked too.
                If item.Checked AndAlso (IsDBNull(RcCode.fnCtype(item.Tag).fnCodeRow("AdverTF")) OrElse Not CBool(RcCode.fnCtype(item.Tag).fnCodeRow("AdverTF"))) Then
                    item.Checked = False
                End If
            Next
        Catch ex As Exception
        Finally
            lvSmsMember.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' A message chosen in the saved-message dialog replaces the compose text; cancelling leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub btnSaveMessage_Click(sender As Object, e As EventArgs) Handles btnSaveMessage.Click
        Try
            Dim frm As New frmSavedMessageList()
            If frm.ShowDialog() = DialogResult.OK Then
                txtContents.Text = frm.fnGetMessage()
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The SMS status and the message price are refreshed only when the payment request returns
    ''' True.
    ''' </summary>
    Private Sub btnSmsRecharge_Click(sender As Object, e As EventArgs) Handles btnSmsRecharge.Click
        If FUNC_SMS.sbSmsPayReq(0, "") Then
            sbInitSmsStatus()
            sbMessagePrice()
        End If
    End Sub

    ''' <summary>
    ''' sbInitSmsStatus runs after the dialog closes whatever its result, so changes made inside the
    ''' dialog show up at once.
    ''' </summary>
    Private Sub btnNameAuth_Click(sender As Object, e As EventArgs) Handles btnNameAuth.Click
        Try
            Dim frm As New frmConfigMyPage("C")
            frm.ShowDialog()
            sbInitSmsStatus()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnSenderList_Click(sender As Object, e As EventArgs) Handles btnSenderList.Click
        Try
            Dim frm As New frmConfigMessage("D")
            frm.ShowDialog()
            sbInitSmsStatus()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chosen special characters are appended at the end of the text, not at the caret.
    ''' </summary>
    Private Sub btnSpCharAdd_Click(sender As Object, e As EventArgs) Handles btnSpCharAdd.Click
        Try
            Dim frm As New frmSmsSpCharInput(My.Resources.galnozo_icon_16)
            If frm.ShowDialog() = DialogResult.OK Then
                txtContents.AppendText(frm.fnGetChars())
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the chosen image against a 256000-byte file limit and a 1500-pixel side limit, and
    ''' offers to shrink it. Declining either offer leaves the attachment unchanged.
    ''' </summary>
    Private Sub btnAttachImage_Click(sender As Object, e As EventArgs) Handles btnAttachImage.Click
        Dim strFileName As String = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            strFileName = OpenFileDialog1.FileName
            Using fs As Stream = OpenFileDialog1.OpenFile()
            Dim img As Image = Image.FromStream(fs)

            ' Over the byte limit: when both sides exceed 800 the offer is a resize to 800,
            ' otherwise to 400. A 1200x900 image gets the 800 offer and a 1200x600 image the 400
            ' offer. Declining the 800 offer keeps the original file, which then fails the size
            ' check below.
            If fs.Length > 256000 Then
                If img.Width > 800 And img.Height > 800 Then
                    If FUNC_MSGBOX.ShowMsg("이미지 파일은 256KB 보다 작아야 합니다. 리사이징을 통하여 크기를 줄이시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
                        img = RcUserLib.fnResizeImage(img, 800)
                        ' GetFullPath gives native GDI+ (Image.Save) the path without backslashes, in
                        ' the Temp folder that Main creates.
                        strFileName = Path.GetFullPath(VARS.VARS_PATH & "\Temp\temp_mms.jpg")
                        img.Save(strFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If
                Else
                    If FUNC_MSGBOX.ShowMsg("이미지 파일은 256KB 보다 작아야 합니다. 자동으로 사이즈를 줄이시겠습니까? (화질이 저하될 수 있습니다.)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
                        img = RcUserLib.fnResizeImage(img, 400)
                        strFileName = Path.GetFullPath(VARS.VARS_PATH & "\Temp\temp_mms.jpg")
                        img.Save(strFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Else
                        Exit Sub
                    End If
                End If

                ' The file measured here is the saved temp JPEG after a resize, or the original
                ' file when the 800 offer was declined.
                Dim fi As New FileInfo(strFileName)
                If fi.Length > 256000 Then
                    FUNC_MSGBOX.ShowMsg("첨부한 이미지가 너무 커서 전송할 수 없습니다. 이미지를 256KB 이하로 조정하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            ' img may already be resized here, so this checks the final pixel size against 1500
            ' per side.
            If img.Width > 1500 Or img.Height > 1500 Then
                If FUNC_MSGBOX.ShowMsg("이미지 파일은 1500px × 1500px 이하로만 등록이 가능합니다. 리사이징을 통하여 크기를 줄이시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
                    img = RcUserLib.fnResizeImage(img, 1500)
                    strFileName = Path.GetFullPath(VARS.VARS_PATH & "\temp_mms.jpg")
                    img.Save(strFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Else
                    Exit Sub
                End If
            End If

            pnlMmsImage.Visible = True
            ' The preview gets a new Bitmap copy, because an Image from FromStream needs its
            ' stream, and the Using block closes that stream.
            picMmsImage.Image = New Bitmap(img)
            fs.Close()
            End Using
            ' The name box shows the original file name even when strMmsFileName points to a
            ' resized temp copy.
            txtMmsFileName.Text = OpenFileDialog1.SafeFileName
            strMmsFileName = strFileName
            ' The id is the current time to the minute, an underscore, and a number from 1 to 101:
            ' Rnd() * 100 lies in [0, 100), CInt rounds it to 0 through 100, and 1 is added.
            strMmsUUID = Now.ToString("yyMMddHHmm") & "_" & (CInt(Rnd() * 100) + 1).ToString()

            ' The length is recalculated once the attachment state is set, as the remove handler
            ' also does.
            sbContentsLengthCal()
        End If
    End Sub

#Region " MMS 상태에 따른 버튼 세팅 "


    ''' <summary>
    ''' Resets the preview, the name box, the stored file path and the id together, so no attachment
    ''' state is left behind, and then recalculates the length.
    ''' </summary>
    Private Sub txtMmsFileRemove_Click(sender As Object, e As EventArgs) Handles txtMmsFileRemove.Click
        Me.pnlMmsImage.Visible = False
        Me.picMmsImage.Image = Nothing
        Me.txtMmsFileName.Text = ""
        Me.strMmsFileName = ""
        Me.strMmsUUID = ""

        sbContentsLengthCal()
    End Sub

#End Region
End Class
