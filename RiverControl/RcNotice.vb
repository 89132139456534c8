' Looks up notices for a program through a stored procedure and, if one is found, opens a modal
' notice dialog for it. The last-read notice key from application settings is passed to the query,
' and the short overload supplies 0 for the project and user keys.
Imports System.Data.SqlClient
Imports System.Drawing

Public Class RcNotice

    Public Shared Sub fnViewNotice(ProgramCode As String, Optional iconProgram As Icon = Nothing)
        fnViewNotice(ProgramCode, 0, 0, iconProgram)
    End Sub

    Public Shared Sub fnViewNotice(ProgramCode As String, ProjectKey As Integer, UserKey As Integer, Optional iconProgram As Icon = Nothing)
        Dim dt As New DataTable
        Dim intNotice As Integer = 0
        Try
            dt = RcDbConn.fnGetExecProcSelectZensatec("CO_CALROFEN..CS_NOTICE_SELECT_NEW",
                {
                    New SqlParameter("@ProgramCode", ProgramCode),
                    New SqlParameter("@NoticeKey", CObj(My.Settings.LAST_READ_NOTICE_KEY))
                })
            If dt.Rows.Count > 0 Then
                For Each dtRow As DataRow In dt.Rows
                    ' Each pass overwrites the key, so only the final row's NoticeKey survives;
                    ' rows with keys 4 and 9 in that order give 9.
                    intNotice = CInt(dtRow.Item("NoticeKey"))
                Next
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcNotice:fnViewNotice", ex, "")
        End Try
        ' A database error is logged and leaves the key at 0, as does an empty result, so no
        ' dialog opens.
        If intNotice > 0 Then
            Dim frm As New frmNotice(intNotice, iconProgram) With {
                .intProjectKey = ProjectKey,
                .intUserKey = UserKey
            }
            frm.ShowDialog()
        End If
    End Sub

    Public Shared Sub fnViewContest(ProgramCode As String, Optional iconProgram As Icon = Nothing)
    End Sub

End Class
