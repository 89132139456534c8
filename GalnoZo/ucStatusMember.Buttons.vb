' Connects the buttons, date pickers and list selections of a member status control to shared
' helpers. Every date change and refresh click on any tab calls update_list, so one reload routine
' serves all tabs. Excel buttons pass their list view to RcExcel with a sheet title and the
' configured code page, then write a work log entry. Print buttons build an RcPrintV2 from the
' list, the picker's print date and the row count. Selecting a row in any of the four member lists
' stores its MemberKey in the shared intMemberKey, which both popup buttons read; selecting a
' reason or channel row redraws that tab's chart instead.
Partial Public Class ucStatusMember : Inherits uc00UserControl

#Region "Re-Programming"
    Private Sub dtpMemberReProgram_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberReProgram.DateValueChanged
        ' The picker does not pass its date here, so update_list has to read the pickers itself.
        update_list()
    End Sub

    Private Sub btnRefreshReProgram_Click(sender As Object, e As EventArgs) Handles btnRefreshReProgram.Click
        update_list()
    End Sub

    Private Sub btnMemberInfoPopupReProgram_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupReProgram.Click
        ' intMemberKey holds the last selection from any of the four member lists, not necessarily
        ' this tab's. It is 0 when that list's selection was cleared.
        Call FUNC_MEMBER.fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnSmsReProgram_Click(sender As Object, e As EventArgs) Handles btnSmsReProgram.Click
        ' The whole list view is passed, so the SMS helper decides which rows to use.
        Call FUNC_MEMBER.fnMemberSmsSend(ParentForm, lvStatusMemberReProgram, False)
    End Sub

    Private Sub btnExcelReProgram_Click(sender As Object, e As EventArgs) Handles btnExcelReProgram.Click
        ' The export runs before the log call, so if the export throws, no work entry is written.
        RiverControl.RcExcel.fnExcelOutput(lvStatusMemberReProgram, "재등록회원", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "재등록 회원 엑셀 변환", 0)
    End Sub

    Private Sub btnPrintReProgram_Click(sender As Object, e As EventArgs) Handles btnPrintReProgram.Click
        Dim strPrintOption As String = ""
        ' Trimming an empty string leaves it empty, so the printout gets an empty option text.
        strPrintOption = strPrintOption.Trim.TrimEnd("/"c)
        ' The summary text is the row count plus a unit suffix: 12 rows gives "12" followed by
        ' that suffix.
        Dim rcPrint As New RiverControl.RcPrintV2(lvStatusMemberReProgram, "재등록회원", dtpMemberReProgram.fnGetPrintDate, strPrintOption, "", lvStatusMemberReProgram.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
        With rcPrint
            .sbPrintDocument()
        End With
    End Sub
#End Region

#Region "Re-Registration"
    Private Sub dtpMemberReReg_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberReReg.DateValueChanged
        update_list()
    End Sub

    Private Sub btnRefreshReReg_Click(sender As Object, e As EventArgs) Handles btnRefreshReReg.Click
        update_list()
    End Sub

    Private Sub btnMemberInfoPopupReReg_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupReReg.Click
        ' This reads the same shared key as the re-programming popup, so the last selection from
        ' any member list wins.
        Call FUNC_MEMBER.fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub btnSmsReReg_Click(sender As Object, e As EventArgs) Handles btnSmsReReg.Click
        Call FUNC_MEMBER.fnMemberSmsSend(ParentForm, lvStatusMemberReReg, False)
    End Sub

    Private Sub btnExcelReReg_Click(sender As Object, e As EventArgs) Handles btnExcelReReg.Click
        ' The export comes first, then the work log entry with its own title.
        RiverControl.RcExcel.fnExcelOutput(lvStatusMemberReReg, "기간연장회원", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "기간연장 회원 엑셀 변환", 0)
    End Sub

    Private Sub btnPrintReReg_Click(sender As Object, e As EventArgs) Handles btnPrintReReg.Click
        Dim strPrintOption As String = ""
        ' As on the re-programming tab, the option text stays empty after trimming.
        strPrintOption = strPrintOption.Trim.TrimEnd("/"c)
        Dim rcPrint As New RiverControl.RcPrintV2(lvStatusMemberReReg, "기간연장회원", dtpMemberReReg.fnGetPrintDate, strPrintOption, "", lvStatusMemberReReg.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)
        With rcPrint
            .sbPrintDocument()
        End With
    End Sub
#End Region

#Region "Registration Reason"
    Private Sub btnRegReasonRefresh_Click(sender As Object, e As EventArgs) Handles btnRegReasonRefresh.Click
        update_list()
    End Sub

    Private Sub btnRegReasonExcel_Click(sender As Object, e As EventArgs) Handles btnRegReasonExcel.Click
        ' Only an export is offered here. The reason and channel tabs have no print or SMS button
        ' in this handler set.
        RiverControl.RcExcel.fnExcelOutput(lvRegReason, "운동목적별", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "운동목적별 회원 엑셀 변환", 0)
    End Sub

    Private Sub dtpRegReason_DateValueChanged(sender As Object, e As EventArgs) Handles dtpRegReason.DateValueChanged
        update_list()
    End Sub
#End Region

#Region "Adverting Channel"
    Private Sub btnAdverChannelRefresh_Click(sender As Object, e As EventArgs) Handles btnAdverChannelRefresh.Click
        update_list()
    End Sub

    Private Sub btnAdverChannelExcel_Click(sender As Object, e As EventArgs) Handles btnAdverChannelExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvAdverChannel, "유입경로별", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "유입경로별 회원 엑셀 변환", 0)
    End Sub

    Private Sub dtpAdverChannel_DateValueChanged(sender As Object, e As EventArgs) Handles dtpAdverChannel.DateValueChanged
        update_list()
    End Sub
#End Region

#Region "Monthly"
    Private Sub btnMonthlyRefresh_Click(sender As Object, e As EventArgs) Handles btnMonthlyRefresh.Click
        update_list()
    End Sub

    Private Sub btnMonthlyExcel_Click(sender As Object, e As EventArgs) Handles btnMonthlyExcel.Click
        RiverControl.RcExcel.fnExcelOutput(lvMemberMonthly, "월별인원현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "월별 인원 현황 엑셀 변환", 0)
    End Sub

    Private Sub dtpMonthlyDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMonthlyDate.DateValueChanged
        update_list()
    End Sub
#End Region

#Region "List Click"
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvStatusMemberNew.SelectedIndexChanged
        ' Clearing the selection resets the shared key to 0, so the popup no longer targets the
        ' member chosen before.
        If lvStatusMemberNew.SelectedItems.Count = 0 Then
            intMemberKey = 0
            Exit Sub
        End If

        Try
            ' The Tag must hold a code object whose row has a MemberKey column, and the value is
            ' converted to Integer on assignment. If this fails, the error is reported under the
            ' control's Text and intMemberKey keeps its previous value.
            intMemberKey = RiverControl.RcCode.fnCtype(lvStatusMemberNew.SelectedItems(0).Tag).fnCodeRow.Item("MemberKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' This uses the same selection-to-key logic as the new-member list. A selection here
    ''' overwrites any key set from the other lists.
    ''' </summary>
    Private Sub lvSecede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvStatusMemberSecede.SelectedIndexChanged
        If lvStatusMemberSecede.SelectedItems.Count = 0 Then
            intMemberKey = 0
            Exit Sub
        End If

        Try
            intMemberKey = RiverControl.RcCode.fnCtype(lvStatusMemberSecede.SelectedItems(0).Tag).fnCodeRow.Item("MemberKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same logic for the re-programming list, which feeds the popup button on its
    ''' tab.
    ''' </summary>
    Private Sub lvMemberReProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvStatusMemberReProgram.SelectedIndexChanged
        If lvStatusMemberReProgram.SelectedItems.Count = 0 Then
            intMemberKey = 0
            Exit Sub
        End If

        Try
            intMemberKey = RiverControl.RcCode.fnCtype(lvStatusMemberReProgram.SelectedItems(0).Tag).fnCodeRow.Item("MemberKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same logic for the re-registration list. Clearing it also zeroes the key used
    ''' by the re-programming popup.
    ''' </summary>
    Private Sub lvMemberReReg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvStatusMemberReReg.SelectedIndexChanged
        If lvStatusMemberReReg.SelectedItems.Count = 0 Then
            intMemberKey = 0
            Exit Sub
        End If

        Try
            intMemberKey = RiverControl.RcCode.fnCtype(lvStatusMemberReReg.SelectedItems(0).Tag).fnCodeRow.Item("MemberKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub lvRegReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvRegReason.SelectedIndexChanged
        ' Unlike the member lists, an empty selection changes nothing, so the chart keeps showing
        ' the last reason that was selected.
        If lvRegReason.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' The RegReasonKey from the tagged row selects the chart data. A missing column or a
            ' non-numeric value lands in the catch before the chart call, so the chart is left as
            ' it was.
            Dim intRegReasionKey As Integer = RiverControl.RcCode.fnCtype(lvRegReason.SelectedItems(0).Tag).fnCodeRow.Item("RegReasonKey")

            Call UpdateList_RegReason_Chart(intRegReasionKey)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub lvAdverChannel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAdverChannel.SelectedIndexChanged
        ' An empty selection leaves the channel chart unchanged.
        If lvAdverChannel.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' The AdverChannelKey from the tagged row drives the chart reload. A failed lookup is
            ' reported, and the chart is not redrawn.
            Dim intAdverChannelKey As Integer = RiverControl.RcCode.fnCtype(lvAdverChannel.SelectedItems(0).Tag).fnCodeRow.Item("AdverChannelKey")

            Call UpdateList_AdverChannel_Chart(intAdverChannelKey)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

#End Region
End Class
