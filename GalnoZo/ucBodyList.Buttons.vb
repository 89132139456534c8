' Handles the buttons, list selections and chart pickers of the body-measurement screen, which all
' share two fields: intMemberKey for the chosen member and intMemberDataKey for the chosen
' measurement record. Selecting a row in lvMember, lvMemberBody or lvBody writes these keys from
' that row's Tag. The add, modify, remove and popup actions then read the keys, so whichever list
' was clicked last decides which member and record an action works on. A successful add, edit or
' removal ends in update_list to reload the lists, and the date, keyword and refresh events reload
' them the same way.
Partial Public Class ucBodyList
    Inherits GalnoZo.uc00UserControl


    Private Sub btnMemberBodyRemove_Click(sender As Object, e As EventArgs) Handles btnMemberBodyRemove.Click

        ' A data key of 0 means no measurement record is selected, so the removal stops with a
        ' warning before the confirmation question is asked.
        If intMemberDataKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 체력 측정 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then Exit Sub

        If FUNC_BODY.fnMemberBodyRemove(intMemberDataKey) = True Then

            ' The worklog entry is written with intMemberKey before the keys are cleared, so it
            ' still records which member the removed record belonged to. Both keys are then zeroed
            ' because the removed row is gone, and the lists are reloaded.
            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 체력 측정 내역 삭제", intMemberKey)

            intMemberKey = 0
            intMemberDataKey = 0

            Call update_list()

        End If

    End Sub

    Private Sub btnMemberBodySms_Click(sender As Object, e As EventArgs) Handles btnMemberBodySms.Click
        Call FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMemberBody, False)
    End Sub

    Private Sub btnMemberBodyExcel_Click(sender As Object, e As EventArgs) Handles btnMemberBodyExcel.Click
        ' Exports the rows currently shown in lvMemberBody. The worklog entry passes member key 0
        ' because the export is not tied to one member.
        Call RiverControl.RcExcel.fnExcelOutput(lvMemberBody, "체력측정", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "체력 측정 현황 엑셀 변환", 0)
    End Sub
    Private Sub btnMemberBodyPrint_Click(sender As Object, e As EventArgs) Handles btnMemberBodyPrint.Click
        ' The subtitle is the start date of dtpBodyDate formatted as year and month, and the count
        ' line is the number of rows shown, so 12 rows print as "12명".
        Dim objPrint As RiverControl.RcPrint = New RiverControl.RcPrint("체력측정현황", CDate(dtpBodyDate.fnGetStartDate()).ToString("yyyy년 MM월"), lvMemberBody.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvMemberBody, 20)
        Call objPrint.sbPrintDocument()
    End Sub
    Private Sub btnBodyRefresh_Click(sender As Object, e As EventArgs) Handles btnBodyRefresh.Click
        Call update_list()
    End Sub
    Private Sub dtpBodyDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpBodyDate.DateValueChanged
        Call update_list()
    End Sub
    Private Sub txtSearchKeyword3_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword3.KeyEnter
        Call update_list()
    End Sub
    Private Sub btnSearchKeyword3_Click(sender As Object, e As EventArgs) Handles btnSearchKeyword3.Click
        Call update_list()
    End Sub
    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopup.Click
        Call FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub
    Private Sub btnMemberInfoPopupMonthly_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupMonthly.Click
        Call FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub
    Private Sub btnBodyAdd_Click(sender As Object, e As EventArgs) Handles btnBodyAdd.Click
        ' The add button passes 0 as the data key, while sbBodyModify passes the selected record's
        ' key. The list is reloaded only when the call returns True.
        If FUNC_BODY.fnMemberBodyAdd(intMemberKey, 0) = True Then
            Call update_list()
        End If
    End Sub
    Private Sub btnBodyModify_Click(sender As Object, e As EventArgs) Handles btnBodyModify.Click
        Call sbBodyModify()
    End Sub
    Private Sub lvBody_DoubleClick(sender As Object, e As EventArgs) Handles lvBody.DoubleClick
        Call sbBodyModify()
    End Sub
    ''' <summary>
    ''' Shared by the modify button and a double-click on lvBody, so both edit the record whose keys
    ''' the most recent list selection stored.
    ''' </summary>
    Private Sub sbBodyModify()
        If FUNC_BODY.fnMemberBodyAdd(intMemberKey, intMemberDataKey) = True Then
            Call update_list()
        End If
    End Sub
    Private Sub btnBodyRemove_Click(sender As Object, e As EventArgs) Handles btnBodyRemove.Click

        ' Follows the same check, confirm, log, clear and reload order as
        ' btnMemberBodyRemove_Click, acting on whichever keys were set last.
        If intMemberDataKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("삭제할 체력 측정 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If FUNC_MSGBOX.ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then Exit Sub

        If FUNC_BODY.fnMemberBodyRemove(intMemberDataKey) = True Then

            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 체력 측정 내역 삭제", intMemberKey)

            intMemberKey = 0
            intMemberDataKey = 0

            Call update_list()

        End If

    End Sub
    Private Sub btnBodySms_Click(sender As Object, e As EventArgs) Handles btnBodySms.Click
        Call FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvBody, False)
    End Sub
    Private Sub btnBodyExcel_Click(sender As Object, e As EventArgs) Handles btnBodyExcel.Click
        Call RiverControl.RcExcel.fnExcelOutput(lvBody, "체력측정", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "체력 측정 현황 엑셀 변환", 0)
    End Sub
    Private Sub btnPrint3_Click(sender As Object, e As EventArgs) Handles btnPrint3.Click
        Dim objPrint As RiverControl.RcPrint = New RiverControl.RcPrint("체력측정현황", CDate(dtpBodyDate.fnGetStartDate()).ToString("yyyy년 MM월"), lvBody.Items.Count & "명", True, VARS_LOGIN_COMPANY_TITLE, lvBody, 20)
        Call objPrint.sbPrintDocument()
    End Sub
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged

        ' An empty selection clears both keys, so later actions find no member or record instead
        ' of a stale one.
        If lvMember.SelectedItems.Count = 0 Then

            intMemberKey = 0
            intMemberDataKey = 0

        Else

            Try
                intMemberKey = CInt(RiverControl.RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
                ' The record key is reset because any record picked earlier belonged to the
                ' previous member, and UpdateList_MemberBody then loads the new member's records.
                ' If reading the Tag throws, the error is reported and both keys keep their
                ' earlier values.
                intMemberDataKey = 0

                Call UpdateList_MemberBody()

            Catch ex As Exception

                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)

            End Try

        End If

    End Sub
    Private Sub lvMemberBody_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberBody.SelectedIndexChanged

        If lvMemberBody.SelectedItems.Count = 0 Then

            intMemberDataKey = 0

        Else

            Try
                ' Only the record key changes here; the member key stays as the lvMember selection
                ' set it.
                intMemberDataKey = CInt(RiverControl.RcCode.fnCtype(lvMemberBody.SelectedItems(0).Tag).fnCodeRow("BodyKey"))
            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub
    Private Sub lvBody_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBody.SelectedIndexChanged

        If lvBody.SelectedItems.Count = 0 Then

            intMemberKey = 0
            intMemberDataKey = 0

        Else

            Try
                ' Both keys come from the same row's Tag, because each lvBody row carries both its
                ' member and its measurement record.
                intMemberKey = CInt(RiverControl.RcCode.fnCtype(lvBody.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
                intMemberDataKey = CInt(RiverControl.RcCode.fnCtype(lvBody.SelectedItems(0).Tag).fnCodeRow("BodyKey"))
            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three chart type combos. The FORM_LOAD_COMPLETE_TF check stops index
    ''' changes made before loading finishes from rebuilding the chart.
    ''' </summary>
    Private Sub cboChartType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChartType1.SelectedIndexChanged, cboChartType3.SelectedIndexChanged, cboChartType2.SelectedIndexChanged

        '신체계측 Chart
        If FORM_LOAD_COMPLETE_TF = True Then
            Call UpdateList_Chart()
        End If

    End Sub
End Class
