' Works out what sending to the checked recipients will cost and shows whether the balance covers
' it. It also handles the option toggles for reservation, delayed sending, member matching and
' date view mode. Each list's selection handler stores the selected row's MemberKey in the shared
' intMemberKey field, so the list selected most recently decides its value. FTP upload progress is
' mapped onto a progress bar.
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports FluentFTP
Imports RiverControl

Partial Public Class ucSms
    Inherits GalnoZo.uc00UserControl

    '방문 팝업 관리
    Public Delegate Sub MemberPhoneCallEventHandler(ByVal intMemberKey As Integer, ByVal strPhoneNumber As String)

    ''' <summary>
    ''' Multiplies the number of checked recipients by one per-message price. It writes the count
    ''' and total to txtMemberCount and colours the label by whether intSmsMoney covers the total.
    ''' </summary>
    Private Sub sbContentsPriceCal()
        Try
            Dim intSendPeople As Integer = lvSmsMember.CheckedItems.Count
            Dim intSendPrice As Integer = 0
            Dim strInfoText As String = ""
            If rsMessageDiv.Checked = True Then

                ' An attached file always makes it MMS. Otherwise more than 80 bytes is LMS and
                ' anything up to 80 is SMS. For example, 12 members at an LMS price of 30 cost 360.
                If strMmsFileName.Length > 0 Then
                    intSendPrice = intSendPeople * intPriceMms
                ElseIf intSmsByteCount > 80 Then
                    intSendPrice = intSendPeople * intPriceLms
                Else
                    intSendPrice = intSendPeople * intPriceSms
                End If
            Else
                ' The non-SMS branch uses intPriceTalk when a template code is set and
                ' intPriceTalkF when it is empty. For example, 5 recipients with no template code
                ' cost 5 × intPriceTalkF.
                If strKakaoTempCode.Length > 0 Then
                    intSendPrice = intSendPeople * intPriceTalk
                Else
                    intSendPrice = intSendPeople * intPriceTalkF
                End If
            End If

            strInfoText = RcUserLib.fnFormatComma(intSendPeople) & "명 " & "(비용 " &
                RcUserLib.fnFormatComma(intSendPrice) & "원)"

            txtMemberCount.Text = strInfoText

            ' The comparison is strict, so a balance exactly equal to the cost counts as
            ' insufficient. A balance of 360 against a cost of 360 turns the label OrangeRed and
            ' shows clNoMoney.
            If intSmsMoney > intSendPrice Then
                txtMemberCount.ForeColor = Color.SteelBlue
                clNoMoney.Visible = False
            Else
                txtMemberCount.ForeColor = Color.OrangeRed
                clNoMoney.Visible = True
            End If
        Catch ex As Exception
            ' Exceptions are reported, not rethrown, so the label keeps whatever text it had
            ' before.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub chkReserveTF_CheckedChanged() Handles chkReserveTF.CheckedChanged
        ' The reservation date and time pickers can be edited only while the checkbox is ticked.
        dtpReserveDate.Enabled = chkReserveTF.Checked
        dtpReserveTime.Enabled = chkReserveTF.Checked
    End Sub

    Private Sub chkDelayTF_CheckedChanged() Handles chkDelayTF.CheckedChanged
        If chkDelayTF.Checked Then
            Try
                Dim frmSmsDelaySet As New frmSmsDelaySet

                ' Cancelling the dialog unchecks the box. That raises this handler again and takes
                ' the Else branch, so the label and both delay values are reset there.
                If frmSmsDelaySet.ShowDialog() = DialogResult.OK Then
                    intDelayCount = frmSmsDelaySet.fnGetDelayCount()
                    intDelayMinute = frmSmsDelaySet.fnGetDelayMinute()
                Else
                    chkDelayTF.Checked = False
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        Else
            ' Zeroing both values means an unchecked box always leaves no delay settings behind.
            chkDelayTF.Text = "지연 전송"
            intDelayCount = 0
            intDelayMinute = 0
        End If
    End Sub


    Private Sub chkMemberMatchTF_CheckedChanged() Handles chkMemberMatchTF.CheckedChanged
        If chkMemberMatchTF.Checked Then
            ' Matching is enabled only when the user confirms, because it can be slow with many
            ' recordings or members.
            Dim intMsgDiv = ShowMsg("전화번호를 기반으로 회원정보를 찾아서 보여줍니다." & vbCrLf &
                                 "녹취 내역 및 회원이 많을 경우 속도가 느려질 수 있습니다.",
                                 MsgBoxStyle.YesNo Or MsgBoxStyle.Question)

            If intMsgDiv = DialogResult.Yes Then
                ' The member table is loaded only while it is empty, so confirming again later
                ' reuses rows already in dtMember.
                If dtMember.Rows.Count = 0 Then
                    UpdateList_MemberMatch()
                End If
            Else
                ' Unchecking re-enters this handler, but with Checked False nothing further runs.
                chkMemberMatchTF.Checked = False
            End If
        End If
    End Sub

    Private Sub chkSendingViewTF_CheckedChanged() Handles chkSendingViewTF.CheckedChanged
        ' Toggling this option reloads the list through update_list.
        update_list()
    End Sub

    Private Sub rsShowDivTF_CheckedChanged() Handles rsShowDivTF.CheckedChanged
        If rsShowDivTF.Checked Then
            ' Switches the send-date search control between date-and-time and date-only.
            dtpSendDate.fnSetViewMode = rcDateTermSearch.ViewMode.DateTime
        Else
            dtpSendDate.fnSetViewMode = rcDateTermSearch.ViewMode.Date
        End If
    End Sub

    Private Sub chkTalkSendingViewTF_CheckedChanged() Handles chkTalkSendingViewTF.CheckedChanged
        update_list()
    End Sub

    Private Sub rsTalkShowDivTF_CheckedChanged() Handles rsTalkShowDivTF.CheckedChanged
        If rsTalkShowDivTF.Checked Then
            dtpTalkDate.fnSetViewMode = rcDateTermSearch.ViewMode.DateTime
        Else
            dtpTalkDate.fnSetViewMode = rcDateTermSearch.ViewMode.Date
        End If
    End Sub

    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSmsMember.SelectedIndexChanged
        '정보 표시
        intMemberKey = lvSmsMember.fnSelectKey("MemberKey")
    End Sub

    Private Sub lvSmsSmsList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSmsSmsList.SelectedIndexChanged
        '정보 표시
        intMemberKey = lvSmsSmsList.fnSelectKey("MemberKey")
    End Sub

    ''' <summary>
    ''' Selecting a row in the talk list leaves intMemberKey unchanged.
    ''' </summary>
    Private Sub lvSmsTalkList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSmsTalkList.SelectedIndexChanged

    End Sub

    Private Sub lvSmsCallList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSmsCallList.SelectedIndexChanged
        intMemberKey = lvSmsCallList.fnSelectKey("MemberKey")
    End Sub

    Private Sub lvRecordOn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvRecordOn.SelectedIndexChanged
        intMemberKey = lvRecordOn.fnSelectKey("MemberKey")
    End Sub

    Private Sub lvFax_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSmsFaxList.SelectedIndexChanged
        intMemberKey = lvSmsFaxList.fnSelectKey("MemberKey")
    End Sub

    Private Sub lvDenyList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDenyList.SelectedIndexChanged
        intMemberKey = lvDenyList.fnSelectKey("MemberKey")
    End Sub

    ''' <summary>
    ''' Callback for FTP upload progress that keeps the bar within 0 to 100.
    ''' </summary>
    Private Sub sbUploadProgress(p As FtpProgress)
        If p.Progress = 100.0 Then
            pbUpload.Value = 100
            Me.pbUpload.Invalidate()
        Else
            ' CInt rounds the percentage and the clamp keeps it inside the bar's range. For
            ' example, 42.6 becomes 43 and 120 becomes 100.
            pbUpload.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
            ' Invalidate asks the bar to repaint so the new value shows.
            Me.pbUpload.Invalidate()
        End If
    End Sub
End Class
