' Edits the current user's notice. On load, the font-size choices are filled and a default expiry
' date is set before the stored notice is read, so any saved values replace those defaults.
' UpdateList_Memo fetches the notice through CS_NOTICE_SELECT and copies its text, date and font
' size into the controls. btnOk_Click sends those same three values back through CS_NOTICE_INSERT
' and closes the dialog with OK only when the server returns a positive result.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmNoticeModify

    Private Sub frmNoticeModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The display text and numeric value are paired in RcCode, so the stored FontSize is 11,
        ' 13 or 16.
        cboFontSize.Items.Add(New RcCode("작게", 11))
        cboFontSize.Items.Add(New RcCode("보통", 13))
        cboFontSize.Items.Add(New RcCode("크게", 16))
        ' Index 2 picks the third entry, "크게" with value 16, as the default for a user with no
        ' saved notice.
        cboFontSize.SelectedIndex = 2

        dtpLimitDate.Value = Now.AddMonths(1)

        UpdateList_Memo()
    End Sub

    Private Sub UpdateList_Memo()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetServerReqSelect("CS_NOTICE_SELECT",
                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                             )
            ' Every returned row overwrites the same controls, so with several rows the last one's
            ' values are the ones shown.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Stored text uses bare LF breaks; converting them to CRLF makes the multiline
                    ' TextBox show them as line breaks.
                    txtNoticeText.Text = dr("NoticeText").ToString.Replace(vbLf, vbNewLine)
                    dtpLimitDate.Value = CDate(dr("LimitDate"))
                    RcCode.fnSetComboValue(cboFontSize, CStr(dr("FontSize")), "")
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' An empty text is still sent to the server and is treated as deleting the notice, so the
        ' user must confirm; answering No cancels the save.
        If txtNoticeText.Text.Length = 0 AndAlso ShowMsg("공지사항을 삭제하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then
            txtNoticeText.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Only a positive scalar result counts as success; zero or less leaves the form open
            ' with no message.
            If CInt(fnGetServerReqScalar("CS_NOTICE_INSERT",
                                 New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                 New SqlParameter("@NoticeText", txtNoticeText.Text),
                                 New SqlParameter("@LimitDate", dtpLimitDate.Value),
                                 New SqlParameter("@FontSize", RcCode.fnGetComboValue(cboFontSize))
                                    )) > 0 Then
                fnAddWorking(WORK_INSERT, "공지사항 수정", 0)
                ShowMsg("공지사항 작성이 완료되었습니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes the modal form, and the caller sees OK.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
