''' <summary>
''' Looks up a rental status name for one project and user through a stored procedure and returns it
''' as text; if the lookup fails, the error is reported and an empty string is usually returned.
''' </summary>
Public NotInheritable Class RcRental
    Public Shared Function fnRentalStatus(intProjectKey As Integer, intUserKey As Integer) As String
        Dim strStatus As String = ""

        Try
            Dim dt As DataTable = RcDbConn.fnGetExecProcSelectCsid(
                        "CO_CALROFEN..CS_RENT_SELECT_INFO",
                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                        New SqlClient.SqlParameter("@UserKey", intUserKey))

            If dt.Rows.Count > 0 Then
                ' Each row overwrites strStatus, so the last row's RentStatusName wins.
                For Each dr As DataRow In dt.Rows
                    strStatus = dr("RentStatusName").ToString
                Next
            Else
                ' No rows yields a fixed fallback label, not an empty string.
                strStatus = "미대여"
            End If
        Catch ex As Exception
            ' The context is sent as "project:user", e.g. "5:12".
            RcReport.fnErrorReportMyself("RcRental:fnRentalStatus", ex, intProjectKey & ":" & intUserKey)
        End Try

        Return strStatus
    End Function

End Class
