''' <summary>
''' Writes one work-log entry per call for the logged-in user and login through a single core-server
''' procedure. The five WORK_ integers are the category codes that callers pass as WorkDiv, as
''' fnGetServiceBlock does with WORK_RUN.
''' </summary>
Module FUNC_WORKLOG
    Public WORK_RUN As Integer = 0
    Public WORK_INSERT As Integer = 1
    Public WORK_UPDATE As Integer = 2
    Public WORK_DELETE As Integer = 3
    Public WORK_WINDOW As Integer = 4

    Public Function fnAddWorking(WorkDiv As Integer, WorkLog As String, MemberKey As Integer) As Boolean
        Dim blnResult As Boolean = False
        ' With no logged-in user (key 0), nothing is written and False is returned. A True result
        ' afterwards means only that the call did not throw.
        If VARS_LOGIN_USER_KEY = 0 Then Return False
        Try
            Call DBCONN.fnGetExecProcScalar(ProjectDiv.CoreServer, "CS_USER_WORKLOG_INSERT",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@WorkDiv", WorkDiv),
                                            New SqlClient.SqlParameter("@WorkLog", WorkLog),
                                            New SqlClient.SqlParameter("@MemberKey", MemberKey),
                                            New SqlClient.SqlParameter("@AdminTF", VARS_ADMIN_TF))
            blnResult = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_WORKLOG:fnAddWorking", ex)
        End Try
        Return blnResult
    End Function

End Module
