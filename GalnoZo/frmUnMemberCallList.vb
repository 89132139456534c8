' Shows the call and text history for one phone number that is not yet a member, and lets the user
' register it. The constructor stores the number without hyphens. Loading the form, or changing
' the date range, runs a stored procedure and fills the list. Each list item's Tag keeps its
' source row, so selecting an item sets intCallKey, and the modify, double-click, Excel and print
' actions then work from that list. A return of OK tells the caller the number was added as a
' member.
Imports RiverControl

Public Class frmUnMemberCallList
    Dim strPhoneNumber As String = ""
    ''' <summary>
    ''' Holds the CallKey of the selected list item; 0 means nothing is selected, and
    ''' sbMemberCallModify relies on that.
    ''' </summary>
    Dim intCallKey As Integer = 0

    Public Sub New(PhoneNumber As String)
        Call Me.InitializeComponent()
        ' Hyphens are removed so the query and the member add get digits only, for example
        ' "010-1234-5678" becomes "01012345678".
        strPhoneNumber = PhoneNumber.Replace("-", "")
    End Sub

    Private Sub frmUnMemberCallList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtPhoneNumber.Text = RcUserLib.fnFormatPhoneNumber(strPhoneNumber)
        ' The default search range starts one year back, so the first load shows about a year of
        ' history.
        dtpMemberCallDate.fnSetStartDate = Now.AddYears(-1)
        Call UpdateList_Member_Call()
    End Sub

    Private Sub UpdateList_Member_Call()
        Try
            Cursor = Cursors.WaitCursor
            ' Results are limited to the logged-in user, this number and the picker's start and
            ' end dates.
            dt = DBCONN.fnGetExecProcSelect(0,
                                            "CS_MEMBER_CALL_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@PhoneNumber", strPhoneNumber),
                                            New SqlClient.SqlParameter("@StartDate", dtpMemberCallDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpMemberCallDate.fnGetEndDate))

            ' BeginUpdate and the matching EndUpdate in Finally stop the list from redrawing for
            ' each added row.
            lvMemberInfoCall.BeginUpdate()
            lvMemberInfoCall.Items.Clear()

            Dim intCallIn As Integer = 0
            Dim intCallOut As Integer = 0
            Dim intCallMiss As Integer = 0
            Dim intCallMms As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each rowView As System.Data.DataRow In dt.Rows
                    With lvMemberInfoCall.Items.Add("", 0)
                        ' Turning this off lets individual subitems, such as the missed-call cell,
                        ' keep their own color.
                        .UseItemStyleForSubItems = False
                        ' The wrapped row is read back in lvMemberCall_SelectedIndexChanged to get
                        ' CallKey.
                        .Tag = New RcCode("", rowView)
                        ' SmsTF is checked before ReceiveTF, so a text row is counted only as a
                        ' text and never as received or sent.
                        If CBool(rowView.Item("SmsTF")) Then
                            .Text = "문자"
                            .ForeColor = Color.MediumSeaGreen

                            intCallMms += 1
                        Else

                            If CBool(rowView.Item("ReceiveTF")) Then
                                .Text = "수신"
                                .ForeColor = Color.OrangeRed

                                intCallIn += 1
                            Else
                                .Text = "발신"
                                .ForeColor = Color.DodgerBlue

                                intCallOut += 1
                            End If
                        End If
                        .SubItems.Add(CDate(rowView.Item("RegDate")).ToString("MM월 dd일"))
                        .SubItems.Add(CDate(rowView.Item("RegDate")).ToString("HH시 mm분"))

                        .SubItems.Add(rowView.Item("CallEtcMemo").ToString)

                        ' MissTF is checked apart from direction, so a missed call is also counted
                        ' as received or sent. The miss count therefore overlaps those totals.
                        If CBool(rowView.Item("MissTF")) Then
                            .SubItems.Add("부재").ForeColor = Color.OrangeRed

                            intCallMiss += 1
                        Else
                            ' Values under 60 are shown as seconds. Larger values are divided by
                            ' 60, and CInt rounds to the nearest even number, so 90 gives 1.5 and
                            ' shows 2 minutes, while 150 gives 2.5 and also shows 2 minutes.
                            If CInt(rowView.Item("CallTimeMinute")) < 60 Then
                                .SubItems.Add(rowView.Item("CallTimeMinute").ToString & "초")
                            Else
                                .SubItems.Add(CInt(rowView.Item("CallTimeMinute") / 60) & "분")
                            End If
                        End If

                        If CBool(rowView.Item("MobileTF")) Then
                            .SubItems.Add("APP")
                        Else
                            .SubItems.Add("PC")
                        End If
                    End With
                Next
            End If

            stMemberInfoCall.fnClear()
            ' The total is the row count, which equals text plus received plus sent, because each
            ' row adds to exactly one of those three counts.
            stMemberInfoCall.fnSetText1("검색 " & RcUserLib.fnFormatComma(CStr(dt.Rows.Count)) & "건")
            stMemberInfoCall.fnSetText2("수신 " & RcUserLib.fnFormatComma(CStr(intCallIn)) & "건")
            stMemberInfoCall.fnSetText3("발신 " & RcUserLib.fnFormatComma(CStr(intCallOut)) & "건")
            stMemberInfoCall.fnSetText4("부재 " & RcUserLib.fnFormatComma(CStr(intCallMiss)) & "건")
            stMemberInfoCall.fnSetText5("문자 " & RcUserLib.fnFormatComma(CStr(intCallMms)) & "건")
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMemberInfoCall.EndUpdate()

            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' DialogResult is set only when the add succeeds, so the form stays open after a failed
        ' add.
        If FUNC_MEMBER.fnMemberAdd(strPhoneNumber) = True Then
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub lvMemberCall_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoCall.SelectedIndexChanged
        ' Clearing the selection resets the key, so modify asks the user to choose a row first.
        If lvMemberInfoCall.SelectedItems.Count = 0 Then
            intCallKey = 0
            Exit Sub
        End If

        Try
            intCallKey = CInt(RcCode.fnCtype(lvMemberInfoCall.SelectedItems(0).Tag).fnCodeRow.Item("CallKey"))
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub dtpMemberCallDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberCallDate.DateValueChanged
        Call UpdateList_Member_Call()
    End Sub

    Private Sub btnMemberCallModify_Click(sender As Object, e As EventArgs) Handles btnMemberCallModify.Click
        sbMemberCallModify()
    End Sub

    Private Sub lvMemberCall_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoCall.DoubleClick
        sbMemberCallModify()
    End Sub

    Private Sub sbMemberCallModify()
        If intCallKey = 0 Then
            FUNC_MSGBOX.ShowMsg("수정할 통화 목록을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The list is reloaded only when the edit dialog returns OK, so any change shows at once.
        Using frm As New frmMemberCallModify(0, intCallKey)
            If frm.ShowDialog = DialogResult.OK Then
                Call UpdateList_Member_Call()
            End If
        End Using
    End Sub

    Private Sub btnMemberCallExcel_Click(sender As Object, e As EventArgs) Handles btnMemberCallExcel.Click
        ' The export file name is built from the formatted phone number shown in the text box.
        RcExcel.fnExcelOutput(lvMemberInfoCall, txtPhoneNumber.Text & "_통화", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub

    Private Sub btnMemberCallPrint_Click(sender As Object, e As EventArgs) Handles btnMemberCallPrint.Click
        ' The printout uses the list as it is now displayed, with the current item count as the
        ' total.
        Dim objPD As New RcPrintV2(lvMemberInfoCall, "통화", txtPhoneNumber.Text, dtpMemberCallDate.fnGetPrintDate, "", lvMemberInfoCall.Items.Count & "건", VARS.VARS_LOGIN_COMPANY_TITLE, True)
        objPD.sbPrintDocument()
    End Sub

End Class
