' Backs the call, recording, call-statistics, fax and deny-list tabs of the SMS control, plus the
' message-composition panel's mode switch and its length display. Most filter, date and refresh
' events funnel into update_list, while row actions read values kept in each ListViewItem's Tag
' through RcCode.fnCtype or through fnSelectKey. Calls from any tab go through sbKtCall, which
' normalises the number and raises MemberPhoneCall so the host handles the dial. Fax detail
' downloads the documents over FTP into a local Print folder and opens the first one.
' rsMessageDiv, chkAdverTF and txtContents all end in sbContentsLengthCal, which recomputes the
' byte count and then the price through sbContentsPriceCal.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Imports RiverControl
Imports WMPLib

Imports GalnoZo.FUNC_MEMBER
Imports GalnoZo.FUNC_MSGBOX

Imports FluentFTP

Partial Public Class ucSms
    Inherits GalnoZo.uc00UserControl

    ''' <summary>
    ''' Writes the alimtalk history list to a spreadsheet, using the configured code page for the
    ''' text encoding.
    ''' </summary>
    Private Sub btnTalkExcel_Click(sender As Object, e As EventArgs) Handles btnTalkExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvSmsTalkList, "알림톡전송현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    ''' <summary>
    ''' Call-tab filters and refresh all reload through update_list, so any date, keyword or button
    ''' change shows current data straight away.
    ''' </summary>
    Private Sub btnCallRefresh_Click(sender As Object, e As EventArgs) Handles btnCallRefresh.Click
        update_list()
    End Sub

    Private Sub btnCallMemberPopup_Click(sender As Object, e As EventArgs) Handles btnCallMemberPopup.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnCallModify_Click(sender As Object, e As EventArgs) Handles btnCallModify.Click
        sbMemberCallModify()
    End Sub

    Private Sub lvCallList_DoubleClick(sender As Object, e As EventArgs) Handles lvSmsCallList.DoubleClick
        sbMemberCallModify()
    End Sub

    ''' <summary>
    ''' Shared by the modify button and a row double-click, so both open the same editor for the
    ''' first selected call.
    ''' </summary>
    Private Sub sbMemberCallModify()

        If lvSmsCallList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Both keys start at 0. If reading the Tag fails, the error is reported and the zero call
        ' key stops the method at the check below.
        Dim intMemberKey As Integer = 0    '회원키
        Dim intCallKey As Integer = 0      '콜키
        Try
            ' The row's Tag holds the source record, and MemberKey and CallKey are read from it as
            ' integers.
            intMemberKey = CInt(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
            intCallKey = CInt(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("CallKey"))
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

        ' A call key of 0 means no usable record was read, so the user is prompted instead of
        ' opening an empty editor.
        If intCallKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 통화 목록을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The Using block disposes the modal form after it closes. The list reloads only when the
        ' editor returns OK, so a cancel leaves the list unchanged.
        Using frmCallModify As frmMemberCallModify = New frmMemberCallModify(intMemberKey, intCallKey)
            If frmCallModify.ShowDialog = Windows.Forms.DialogResult.OK Then
                update_list()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the call history for the selected row's phone number. A failed Tag read leaves the
    ''' number empty and the dialog still opens with it.
    ''' </summary>
    Private Sub btnUsMemberCallList_Click(sender As Object, e As EventArgs) Handles btnUsMemberCallList.Click

        If lvSmsCallList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim intMemberKey As Integer = 0    '회원키
        Dim strPhoneNumber As String = ""  '전화번호
        Try
            intMemberKey = CInt(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
            strPhoneNumber = CStr(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("PhoneNumber"))
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

        ' Setting Owner to the parent form keeps the dialog tied to the main window rather than to
        ' this user control.
        Dim frmCallList As frmUnMemberCallList = New frmUnMemberCallList(strPhoneNumber)
        frmCallList.Owner = Me.ParentForm

        Dim dlgResult As DialogResult = frmCallList.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            update_list()
        End If


    End Sub

    ''' <summary>
    ''' Registers the caller of the selected call as a new member, keyed only by phone number.
    ''' </summary>
    Private Sub btnMemberAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAdd.Click
        If lvSmsCallList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원으로 등록할 통화 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strMemberPhoneNumber As String = ""

        ' These Tag reads are not wrapped in Try, so a missing or non-numeric MemberKey raises out
        ' of the handler.
        Dim intMemberKey As Integer = CInt(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
        strMemberPhoneNumber = RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCodeRow("PhoneNumber").ToString()

        ' Any positive MemberKey means the call is already linked to a member, so registration is
        ' refused.
        If intMemberKey > 0 Then
            FUNC_MSGBOX.ShowMsg("이미 회원으로 등록된 통화 내역입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If fnMemberAdd(strMemberPhoneNumber) Then
            update_list()
        End If
    End Sub

    ''' <summary>
    ''' Dials the selected call's number through sbKtCall.
    ''' </summary>
    Private Sub btnCallCall_Click(sender As Object, e As EventArgs) Handles btnCallCall.Click
        If lvSmsCallList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("통화 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strPhoneNumber As String = CStr(RcCode.fnCtype(lvSmsCallList.SelectedItems(0).Tag).fnCode("PhoneNumber"))
        sbKtCall(strPhoneNumber)
    End Sub

    ''' <summary>
    ''' Common dial path for the call, recording and deny tabs. An empty number does nothing.
    ''' </summary>
    Private Sub sbKtCall(strPhoneNumber As String)
        If strPhoneNumber.Length = 0 Then
            Exit Sub
        End If

        Try
            ' Separators are stripped so the event receives digits only, e.g. "010-1234 5678"
            ' becomes "01012345678".
            strPhoneNumber = strPhoneNumber.Replace(".", "")
            strPhoneNumber = strPhoneNumber.Replace("_", "")
            strPhoneNumber = strPhoneNumber.Replace("-", "")
            strPhoneNumber = strPhoneNumber.Replace(" ", "")

            ' The member key passed is the class-level intMemberKey, not a value read from the
            ' selected row, and the actual dialing is left to whoever handles MemberPhoneCall.
            RaiseEvent MemberPhoneCall(intMemberKey, strPhoneNumber)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The final True argument is passed to fnMemberSmsSend along with the call list as the source
    ''' of recipients.
    ''' </summary>
    Private Sub btnCallSms_Click(sender As Object, e As EventArgs) Handles btnCallSms.Click
        fnMemberSmsSend(ParentForm, lvSmsCallList, True)
    End Sub

    ''' <summary>
    ''' Spreadsheet exports take the list view as shown and a title label for the sheet.
    ''' </summary>
    Private Sub btnCallExcel_Click(sender As Object, e As EventArgs) Handles btnCallExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvSmsCallList, "통화목록", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub dtpCallDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpCallDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtCallKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtCallKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnCallSearch_Click(sender As Object, e As EventArgs) Handles btnCallSearch.Click
        update_list()
    End Sub

    Private Sub btnRecordRefresh_Click(sender As Object, e As EventArgs) Handles btnRecordRefresh.Click
        update_list()
    End Sub

    Private Sub dtpRecordDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpRecordDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtRecordSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtRecordSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub RiverButton1_Click(sender As Object, e As EventArgs) Handles RiverButton1.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Double-click on a recording opens the member popup for the class-level intMemberKey.
    ''' </summary>
    Private Sub lvRecordOn_DoubleClick(sender As Object, e As EventArgs) Handles lvRecordOn.DoubleClick
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Plays the selected recording in the embedded player. A missing player is skipped, and any
    ''' playback exception is swallowed so the click has no visible effect.
    ''' </summary>
    Private Sub btnRecordPlay_Click(sender As Object, e As EventArgs) Handles btnRecordPlay.Click
        If lvRecordOn.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("녹취 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            If Not (player Is Nothing) Then
                ' The FileName column is used directly as the player source, so it must be a path
                ' or URL the player can open.
                player.URL = CStr(lvRecordOn.fnSelectKey("FileName"))
                ' 100 is the top of the player's 0 to 100 volume range.
                player.settings.volume = 100
                player.controls.play()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRecordStop_Click(sender As Object, e As EventArgs) Handles btnRecordStop.Click
        Try
            If Not (player Is Nothing) Then
                player.controls.stop()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected recording out to a file the user picks.
    ''' </summary>
    Private Sub btnRecordDownload_Click(sender As Object, e As EventArgs) Handles btnRecordDownload.Click
        If lvRecordOn.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("녹취 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim saveDlg As SaveFileDialog = New SaveFileDialog()
        ' The suggested name is the phone number, an underscore and the start time as
        ' yyyyMMdd_HHmmss with a .wav extension. StartDate must convert with CDate, or the handler
        ' throws before the dialog appears.
        saveDlg.FileName = lvRecordOn.fnSelectKey("PhoneNumber") & "_" & CDate(lvRecordOn.fnSelectKey("StartDate")).ToString("yyyyMMdd_HHmmss") & ".wav"

        If saveDlg.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        ' File.Copy with the overwrite flag replaces a chosen file that already exists, as
        ' confirmed in the save dialog.
        File.Copy(CStr(lvRecordOn.fnSelectKey("FileName")), saveDlg.FileName, True)
        FUNC_MSGBOX.ShowMsg("파일 저장이 완료되었습니다.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Same dial flow as the call tab, with the number taken from the recording row.
    ''' </summary>
    Private Sub btnRecordCall_Click(sender As Object, e As EventArgs) Handles btnRecordCall.Click
        If lvRecordOn.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("녹취 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strPhoneNumber As String = CStr(lvRecordOn.fnSelectKey("PhoneNumber"))
        sbKtCall(strPhoneNumber)
    End Sub

    ''' <summary>
    ''' Sends SMS to the recipients taken from the selected recording rows.
    ''' </summary>
    Private Sub btnRecordSms_Click(sender As Object, e As EventArgs) Handles btnRecordSms.Click
        If lvRecordOn.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("녹취 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        fnMemberSmsSend(ParentForm, lvRecordOn, True)
    End Sub

    ''' <summary>
    ''' Recording export also writes a work-log entry of type WORK_RUN.
    ''' </summary>
    Private Sub btnRecordExcel_Click(sender As Object, e As EventArgs) Handles btnRecordExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvRecordOn, "녹취목록", My.Settings.CONFIG_EXCEL_CODEPAGE)
        ' The trailing 0 is passed as the log entry's numeric argument.
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "녹취 목록 엑셀 변환", 0)
    End Sub

    Private Sub btnCallStatusRefresh_Click(sender As Object, e As EventArgs) Handles btnCallStatusRefresh.Click
        update_list()
    End Sub

    Private Sub dtpCallStatusDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpCallStatusDate.DateValueChanged
        update_list()
    End Sub

    Private Sub btnCallStatusExcel_Click(sender As Object, e As EventArgs) Handles btnCallStatusExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvSmsCallStatus, "통화통계", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    ''' <summary>
    ''' Fax-tab filters and refresh reload the lists the same way as the other tabs.
    ''' </summary>
    Private Sub btnFaxRefresh_Click(sender As Object, e As EventArgs) Handles btnFaxRefresh.Click
        update_list()
    End Sub

    Private Sub dtpFaxFade_DateValueChanged(sender As Object, e As EventArgs) Handles dtpFaxFade.DateValueChanged
        update_list()
    End Sub

    Private Sub txtFaxKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtFaxKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnFaxSearch_Click(sender As Object, e As EventArgs) Handles btnFaxSearch.Click
        update_list()
    End Sub

    Private Sub btnFaxMemberPopup_Click(sender As Object, e As EventArgs) Handles btnFaxMemberPopup.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub RiverButtonTop4_Click(sender As Object, e As EventArgs) Handles RiverButtonTop4.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnFaxDetail_Click(sender As Object, e As EventArgs) Handles btnFaxDetail.Click
        sbFaxDetail()
    End Sub

    Private Sub lvFax_DoubleClick(sender As Object, e As EventArgs) Handles lvSmsFaxList.DoubleClick
        sbFaxDetail()
    End Sub

    ''' <summary>
    ''' Fetches each document of the selected fax from the fax FTP server into VARS_PATH\Print and
    ''' opens the first one with the shell's default application.
    ''' </summary>
    Private Sub sbFaxDetail()
        If (lvSmsFaxList.SelectedItems.Count() = 0) Then
            FUNC_MSGBOX.ShowMsg("팩스 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strUrlFileNames As String = ""
        Dim strFilePathAndName As String = ""
        ' strTargetFileNameStart is class-level state. Clearing it here lets the loop record the
        ' first document of this fax as the one to open.
        strTargetFileNameStart = ""
        Try
            ' TR_DOCNAME holds one or more remote document names joined by "|". An empty value
            ' means the fax has no attachment.
            strUrlFileNames = CType(RcCode.fnCtype(lvSmsFaxList.SelectedItems(0).Tag).fnCode("TR_DOCNAME"), String)

            If strUrlFileNames.Length > 0 Then
                ' One FTP connection is shared by every document of this fax and is disposed when
                ' the Using block ends.
                Using cl As New FluentFTP.FtpClient(FtpHostnameFax, FtpPortFax, FtpUsernameFax, FtpPasswordFax)

                    cl.Connect()

                    Dim intStatus As FtpStatus
                    ' Each part of the split is a path relative to FtpWorkDirFax.
                    Dim listFileNames = strUrlFileNames.Split("|"c)

                    For Each strUrlFileName As String In listFileNames
                        ' The local name is the part after the first "/", e.g. "dir/a.tif" gives
                        ' "a.tif". With no "/", IndexOf returns -1, so +1 keeps the whole name.
                        ' TrimEnd avoids a doubled backslash when VARS_PATH already ends with one.
                        strFilePathAndName = CStr(VARS_PATH.TrimEnd("\"c)) + "\Print\" + strUrlFileName.Substring(strUrlFileName.IndexOf("/") + 1)

                        ' The Print folder is created on demand so the download has a target
                        ' directory.
                        If Not Directory.Exists(CStr(VARS_PATH.TrimEnd("\"c)) + "\Print\") Then
                            Directory.CreateDirectory(CStr(VARS_PATH.TrimEnd("\"c)) + "\Print\")
                        End If

                        ' Only the first document's local path is kept. The later Equals checks
                        ' open just that one.
                        If strTargetFileNameStart.Length = 0 Then
                            strTargetFileNameStart = strFilePathAndName
                        End If

                        ' A file already present in the Print folder is not downloaded again, so a
                        ' second look at the same fax works offline. In that case the first
                        ' document is opened only on its own pass through the loop.
                        If File.Exists(strFilePathAndName) = False Then
                            If cl.FileExists(FtpWorkDirFax + strUrlFileName) Then
                                ' The local file was just found absent, so Append mode writes a
                                ' new file. The first document is launched only after a successful
                                ' download.
                                intStatus = cl.DownloadFile(strFilePathAndName, FtpWorkDirFax + strUrlFileName, FtpLocalExists.Append)

                                If intStatus = FtpStatus.Success Then
                                    If strTargetFileNameStart.Equals(strFilePathAndName) Then
                                        Process.Start(strTargetFileNameStart)
                                    End If
                                ElseIf intStatus = FtpStatus.Failed Then
                                    FUNC_MSGBOX.ShowMsg("파일 다운로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                                End If
                            Else
                                ' A remote file that is no longer present is reported as expired
                                ' on the server. The loop goes on to the next document.
                                FUNC_MSGBOX.ShowMsg("유효기간이 만료되어 서버에 파일이 존재하지 않습니다.", MsgBoxStyle.Exclamation)
                            End If
                        Else
                            If strTargetFileNameStart.Equals(strFilePathAndName) Then
                                Process.Start(strTargetFileNameStart)
                            End If
                        End If
                    Next strUrlFileName

                End Using
            Else
                FUNC_MSGBOX.ShowMsg("첨부 파일이 없습니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Cancels every selected fax, not only the first, and counts how many the database accepted.
    ''' </summary>
    Private Sub btnFaxCancel_Click(sender As Object, e As EventArgs) Handles btnFaxCancel.Click
        If lvSmsFaxList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소할 팩스 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The user must confirm, since only reserved faxes not yet sent can be cancelled.
        ' Answering No ends the handler with nothing changed.
        If FUNC_MSGBOX.ShowMsg("팩스 전송 취소는 아직 발송되지 않은 예약 팩스만 취소할 수 있으며, 시스템 상황에따라 취소가 불가능할 수 있습니다." + vbCrLf _
            , MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        Try
            Dim intCnt As Integer = 0
            ' Each FaxIdx is cancelled separately, so one failure does not stop the rest.
            For Each item As ListViewItem In lvSmsFaxList.SelectedItems
                If fnFaxCancel(CType(RcCode.fnCtype(item.Tag).fnCode("FaxIdx"), Integer)) Then
                    intCnt += 1
                End If
            Next
            ' The list reloads only when at least one cancel succeeded. Otherwise a single
            ' "nothing to cancel" message is shown.
            If intCnt > 0 Then
                FUNC_MSGBOX.ShowMsg(CStr(intCnt) + "건의 예약 팩스가 취소되었습니다.", MsgBoxStyle.Information)
                update_list()
            Else
                FUNC_MSGBOX.ShowMsg("취소할 수 있는 팩스가 없습니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs CS_SMS_FAX_UPDATE_CANCEL for one fax under the logged-in user and returns True only
    ''' when the procedure's scalar result is positive.
    ''' </summary>
    Private Function fnFaxCancel(intFaxIdx As Integer) As Boolean
        Dim blReturn As Boolean = False

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The first argument 0 is passed through to fnGetExecProcScalar. The scalar result is
            ' converted with CInt, so a non-numeric result throws into the Catch and returns
            ' False.
            Dim intReturnValue As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_SMS_FAX_UPDATE_CANCEL" _
                        , New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                        , New SqlParameter("@FaxIdx", intFaxIdx)))

            ' Any result of 0 or less is a failure, and the raw number is shown to the user.
            If intReturnValue > 0 Then
                blReturn = True
            Else
                FUNC_MSGBOX.ShowMsg(intReturnValue.ToString(), MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Finally puts the cursor back even when the procedure call throws.
            Me.Cursor = Cursors.Default
        End Try

        Return blReturn
    End Function

    Private Sub btnFaxExcel_Click(sender As Object, e As EventArgs) Handles btnFaxExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvSmsFaxList, "팩스현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "팩스 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnDenyRefresh_Click(sender As Object, e As EventArgs) Handles btnDenyRefresh.Click
        update_list()
    End Sub

    Private Sub txtDenyKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtDenyKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnDenyKeyword_Click(sender As Object, e As EventArgs) Handles btnDenyKeyword.Click
        update_list()
    End Sub

    Private Sub btnDenyMemberPopup_Click(sender As Object, e As EventArgs) Handles btnDenyMemberPopup.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Opens the member edit form for the class-level intMemberKey rather than the popup view.
    ''' </summary>
    Private Sub btnDenyMemberModify_Click(sender As Object, e As EventArgs) Handles btnDenyMemberModify.Click
        fnMemberModify(ParentForm, intMemberKey)
    End Sub

    Private Sub lvDenyList_DoubleClick(sender As Object, e As EventArgs) Handles lvDenyList.DoubleClick
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnDenyCall_Click(sender As Object, e As EventArgs) Handles btnDenyCall.Click
        If lvDenyList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("수신 거부 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The deny list keeps the number in its Mobile column, not PhoneNumber as on the other
        ' tabs.
        Dim strPhoneNumber As String = CStr(RcCode.fnCtype(lvDenyList.SelectedItems(0).Tag).fnCode("Mobile"))
        sbKtCall(strPhoneNumber)
    End Sub

    Private Sub btnDenySms_Click(sender As Object, e As EventArgs) Handles btnDenySms.Click
        If lvDenyList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("수신 거부 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        fnMemberSmsSend(ParentForm, lvDenyList, True)
    End Sub

    Private Sub btnDenyExcel_Click(sender As Object, e As EventArgs) Handles btnDenyExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvDenyList, "수신거부현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    ''' <summary>
    ''' Switches the composer between SMS mode (checked) and the talk-message mode, swapping which
    ''' buttons are available, restyling the ad header and footer, and clearing state that the other
    ''' mode cannot use.
    ''' </summary>
    Private Sub rsMessageDiv_CheckedChanged() Handles rsMessageDiv.CheckedChanged
        ' blSMS and blKAKAO are fixed True and False, so each assignment below reduces to showing
        ' or hiding a control, gated by whether sending is enabled.
        Dim blSMS As Boolean = True
        Dim blKAKAO As Boolean = False

        ' Checked changes raised while the form is still loading are ignored, so setup does not
        ' trigger prompts or reloads.
        If FORM_LOAD_COMPLETE_TF = False Then
            Exit Sub
        End If

        If rsMessageDiv.Checked Then
            ' In SMS mode image attachment is offered, the template picker is hidden and the
            ' link-button control is disabled.
            btnAttachImage.Visible = blSMS And btnSmsSend.Enabled
            btnAttachLinkButton.Text = "버튼"
            btnKakaoTemplateSelect.Visible = blKAKAO And btnSmsSend.Enabled
            btnKakaoTemplateSelect.Text = "알림톡"

            ' The footer shows the free 080 opt-out number in SMS mode.
            btnAttachLinkButton.Enabled = blKAKAO And btnSmsSend.Enabled

            lblAdverFooter.Text = "무료수신거부" & vbCrLf & CStr(RcUserLib.fnFormatPhoneNumber(CStr(VARS.VARS_ARS_080_NUMBER)))
            lblAdverFooter.TextAlign = ContentAlignment.MiddleLeft
            lblAdverFooter.ForeColor = Color.Silver
            lblAdverFooter.BackColor = Color.WhiteSmoke

            lblAdverHeader.ForeColor = Color.Silver
            lblAdverHeader.BackColor = Color.WhiteSmoke

            ' Leaving talk mode discards the selected template and button, so a later SMS send
            ' carries none of them.
            strKakaoTempCode = ""
            strKakaoTempMessage = ""
            strKakaoButtonName = ""
            strKakaoButtonUrl = ""

            lblKakaoTalk.Visible = False

            txtContents.ReadOnly = False
            txtKaKaoButton.Text = ""
            pnlKakaoButton.Visible = False

            chkAdverTF.Enabled = True
            btnSpCharAdd.Enabled = True

        Else    '카카오
            ' Talk mode needs a sender key. Without one the user may open the messaging
            ' configuration, but either way the control is switched back to SMS and the handler
            ' stops.
            If VARS.VARS_KAKAO_SENDER_KEY.Length = 0 Then
                If FUNC_MSGBOX.ShowMsg("카카오톡 메시지을 위해서 플러스친구 아이디를 먼저 등록하여야 합니다. 지금 등록하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then
                    rsMessageDiv.Checked = True
                    Exit Sub
                End If
                Try
                    Dim frmConfig As frmConfigMessage = New frmConfigMessage("F")
                    frmConfig.ShowDialog()
                Catch ex As Exception

                End Try
                ' SMS mode is restored even after configuration, so the user must switch again
                ' once a key is registered.
                rsMessageDiv.Checked = True
                Exit Sub
            Else
                ' Talk messages cannot carry an image. Refusing to drop an attached image keeps
                ' SMS mode.
                If pnlMmsImage.Visible Then
                    If FUNC_MSGBOX.ShowMsg("카카오톡 메시지 전송시 이미지는 첨부할 수 없습니다. 이미지 첨부를 취소하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then
                        rsMessageDiv.Checked = True
                        Exit Sub
                    End If
                End If
            End If

            ' Talk mode reverses the SMS layout: the image button is hidden, and the template
            ' picker and link button are offered.
            btnAttachImage.Visible = blKAKAO And btnSmsSend.Enabled
            btnKakaoTemplateSelect.Visible = blSMS And btnSmsSend.Enabled
            btnAttachLinkButton.Enabled = blSMS And btnSmsSend.Enabled

            ' The footer text and the blue-grey colours replace the 080 notice in this mode.
            lblAdverFooter.Text = "수신거부: 홈 > 채널 차단"
            lblAdverFooter.TextAlign = ContentAlignment.MiddleRight
            lblAdverFooter.ForeColor = Color.FromArgb(74, 82, 90)
            lblAdverFooter.BackColor = Color.FromArgb(186, 206, 224)

            lblAdverHeader.ForeColor = Color.FromArgb(38, 38, 38)
            lblAdverHeader.BackColor = Color.FromArgb(186, 206, 224)

            ' A button already chosen earlier is shown again when returning to talk mode.
            If strKakaoButtonName.Length > 0 Then
                pnlKakaoButton.Visible = True
            End If

            ' The attached image is cleared completely, including strMmsFileName, so the length
            ' display no longer reports a multi message.
            If pnlMmsImage.Visible Then
                pnlMmsImage.Visible = False
                picMmsImage.Image = Nothing
                txtMmsFileName.Text = ""
                strMmsFileName = ""
            End If
        End If
        ' The lists reload and the length label is rebuilt for the new mode.
        update_list()
        sbContentsLengthCal()
    End Sub

    Private Sub txtContents_TextChanged(sender As Object, e As EventArgs) Handles txtContents.TextChanged
        sbContentsLengthCal()
    End Sub

    ''' <summary>
    ''' The notice appears only when ads are switched on in SMS mode, warning that the ad text and
    ''' opt-out number may push the message to LMS.
    ''' </summary>
    Private Sub chkAdverTF_CheckedChanged() Handles chkAdverTF.CheckedChanged
        If FORM_LOAD_COMPLETE_TF Then
            If chkAdverTF.Checked And rsMessageDiv.Checked Then
                If FUNC_MSGBOX.ShowMsg("광고 문자로 전송시 광고 문구 및 수신거부번호가 추가되어 LMS로 전송될 수 있습니다.", MsgBoxStyle.Exclamation) <> 0 Then

                End If
            End If
        End If
        ' Runs on every change, including during load, so the header and footer visibility always
        ' follows the checkbox.
        sbContentsLengthCal()
    End Sub

    ''' <summary>
    ''' Computes intSmsByteCount, toggles the ad header and footer, sets the message-type label,
    ''' then re-prices through sbContentsPriceCal.
    ''' </summary>
    Private Sub sbContentsLengthCal()
        Try
            ' The count is bytes in the system ANSI code page, not characters, so multibyte
            ' characters count more than once.
            intSmsByteCount = System.Text.Encoding.Default.GetByteCount(txtContents.Text)

            ' The ad header and footer appear only while the ad flag is checked, in either mode.
            If chkAdverTF.Checked Then
                lblAdverHeader.Visible = True
                lblAdverFooter.Visible = True
            Else
                lblAdverHeader.Visible = False
                lblAdverFooter.Visible = False
            End If

            If rsMessageDiv.Checked Then
                If chkAdverTF.Checked Then
                    ' SMS ads add a fixed 34 bytes for the ad text. For example, 50 bytes of
                    ' content plus 34 gives 84, which passes 80 and labels the message 장문
                    ' (84/2,000).
                    intSmsByteCount += 34
                End If

                ' A non-empty strMmsFileName means an image is attached.
                If strMmsFileName.Length > 0 Then
                    txtSmsDiv.Text = "멀티 (" + RcUserLib.fnFormatComma(CStr(intSmsByteCount)) + "/2,000)"
                Else
                    ' 80 bytes or fewer stays short with an 80 limit. From 81 bytes on it is long
                    ' with a 2,000 limit. An attached image makes it multi regardless of size.
                    If intSmsByteCount > 80 Then
                        txtSmsDiv.Text = "장문 (" + RcUserLib.fnFormatComma(CStr(intSmsByteCount)) + "/2,000)"
                    Else
                        txtSmsDiv.Text = "단문 (" + CStr(intSmsByteCount) + "/80)"
                    End If
                End If
            Else
                ' A chosen template code labels the message as alimtalk with no byte count.
                ' Otherwise it is a friend-talk message shown against 2,000 bytes, and the ad
                ' bytes are not added.
                If strKakaoTempCode.Length > 0 Then
                    txtSmsDiv.Text = "알림톡"
                Else
                    txtSmsDiv.Text = "친구톡 (" + CStr(intSmsByteCount) + "/2,000)"
                End If
            End If
            ' Pricing runs after intSmsByteCount and the label are final.
            sbContentsPriceCal()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A change in how many recipients are checked re-prices the message without recounting bytes.
    ''' </summary>
    Private Sub lvSmsMember_CheckedCountChange(CheckedCount As Integer) Handles lvSmsMember.CheckedCountChange
        sbContentsPriceCal()
    End Sub
End Class
