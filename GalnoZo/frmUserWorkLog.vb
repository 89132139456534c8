' Shows the logged-in user's work log in a list view, filtered by a date range and a search
' keyword. Loading the form, changing the date, pressing Enter in the keyword box and clicking the
' search button all call the same refresh routine. That routine runs a stored procedure and
' rebuilds every row, keeping each source DataRow in the row's Tag and colouring cells by action
' type and platform.
Imports System.Data.SqlClient
Imports RiverControl
Public Class frmUserWorkLog
    Private Sub frmUserWorkLog_Load(sender As Object, e As EventArgs) Handles Me.Load
        UpdateList_WorkLog()
    End Sub
    Private Sub UpdateList_WorkLog()
        Try
            Cursor = Cursors.WaitCursor
            ' Percent signs are removed from the keyword before it is passed to the procedure.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_WORKLOG_SELECT", _
                     New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                     New SqlParameter("@StartDate", dtpWorkDate.fnGetStartDate()), _
                     New SqlParameter("@EndDate", dtpWorkDate.fnGetEndDate()), _
                     New SqlParameter("@SearchKeyword", txtSearchKeyword.Text.Replace("%", "")))
            ' BeginUpdate suspends redraw while items are cleared and re-added. The matching
            ' EndUpdate sits in Finally, so the list repaints even if the query or a row throws.
            lvWorkLog.BeginUpdate()
            lvWorkLog.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvWorkLog.Items.Add("", 0)
                        ' Without this, the ForeColor set on individual sub-items below would be
                        ' ignored in favour of the item's style.
                        .UseItemStyleForSubItems = False
                        .Tag = New rcCode("", dr)
                        .Text = rcUserLib.fnFormatDate(dr("WorkDate"))
                        .SubItems.Add(CDate(dr("WorkDate")).ToString("HH:mm:ss"))
                        Dim WorkDiv As Integer = dr("WorkDiv")
                        ' WORK_RUN and WORK_WINDOW show the same label and differ only in colour,
                        ' green versus silver. An unknown code still adds an empty cell, so the
                        ' later columns stay aligned.
                        If WorkDiv = FUNC_WORKLOG.WORK_RUN Then
                            .SubItems.Add("실행").ForeColor = Color.MediumSeaGreen
                        ElseIf WorkDiv = FUNC_WORKLOG.WORK_INSERT Then
                            .SubItems.Add("입력").ForeColor = Color.DodgerBlue
                        ElseIf WorkDiv = FUNC_WORKLOG.WORK_UPDATE Then
                            .SubItems.Add("수정").ForeColor = Color.DodgerBlue
                        ElseIf WorkDiv = FUNC_WORKLOG.WORK_DELETE Then
                            .SubItems.Add("삭제").ForeColor = Color.OrangeRed
                        ElseIf WorkDiv = FUNC_WORKLOG.WORK_WINDOW Then
                            .SubItems.Add("실행").ForeColor = Color.Silver
                        Else
                            .SubItems.Add("")
                        End If
                        ' A positive LoginKey takes the name and id from the login columns, and an
                        ' empty LoginName there marks a deleted account shown in silver with a
                        ' blank id. Otherwise the user name and email id columns are used.
                        If CInt(dr("LoginKey")) > 0 Then
                            If dr("LoginName").ToString.Length > 0 Then
                                .SubItems.Add(dr("LoginName").ToString)
                                .SubItems.Add(dr("LoginId").ToString)
                            Else '삭제된 계정
                                .SubItems.Add("삭제된계정").ForeColor = Color.Silver
                                .SubItems.Add("")
                            End If
                        Else
                            .SubItems.Add(dr("UserName").ToString)
                            .SubItems.Add(dr("UserEmailId").ToString)
                        End If
                        .SubItems.Add(dr("WorkLog"))
                        .SubItems.Add(dr("MemberName"))
                        ' 모바일 앱인지 확인 
                        If CBool(dr("MobileTF")) Then
                            .SubItems.Add("APP").ForeColor = Color.DodgerBlue
                        Else
                            .SubItems.Add("PC").ForeColor = Color.OrangeRed
                        End If
                    End With
                Next
            End If
        Catch ex As Exception
            ' Errors are reported under the form's title, and rows added before the failure stay
            ' in the list.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvWorkLog.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dtpWorkDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpWorkDate.DateValueChanged
        UpdateList_WorkLog()
    End Sub

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        UpdateList_WorkLog()
    End Sub

    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        UpdateList_WorkLog()
    End Sub
End Class
