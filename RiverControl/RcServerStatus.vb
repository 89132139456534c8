' Reads a shared XML status feed and turns one server's entry into a ServerStatus whose Result
' names the current maintenance phase. fnServerStatusCheck loads the feed into a DataSet, matches
' rows of the item table on the requested server number and copies their fields. It then compares
' the current time with the notice, login-block, force-out and end dates. Any exception is
' swallowed, so the caller gets an object back, with empty strings in any field that was not
' filled.
Imports System.Data
Imports System.Data.SqlClient
Public Class RcServerStatus
#Region "Class ServerStatus"
    ''' <summary>
    ''' The properties have no declared type, so they are Object values that start as empty strings.
    ''' Values from the DataSet are stored as they arrive and compared later through late binding.
    ''' </summary>
    Public Class ServerStatus
        Public Property Result = ""
        Public Property Status = ""
        Public Property StatusMsg = ""
        Public Property StatusUrl = ""
        Public Property NoticeDate = ""
        Public Property DisableLoginDate = ""
        Public Property ForceOutDate = ""
        Public Property StartWorkDate = ""
        Public Property EndWorkDate = ""
    End Class
#End Region

#Region "fnServerStatusCheck - 서버 상태 읽기"
    ''' <summary>
    ''' 서버 점검 상태 읽기
    ''' </summary>
    ''' <param name="intServerNo"></param>
    ''' <returns></returns>
    Public Shared Function fnServerStatusCheck(intServerNo As Integer) As ServerStatus
        Dim rsResult As New ServerStatus
        Dim strUrl = "https://status.example:14010/server/ServerStatus.xml"
        Dim xs As DataSet = New DataSet("Server")

        Try
            Try
                xs.Reset()
                xs.ReadXml(strUrl)
            Catch ex As Exception
                ' If the HTTPS read throws for any reason, the HTTP address is tried next. A
                ' failure there falls to the outer Catch, which returns the result with its fields
                ' still empty.
                strUrl = "http://status.example/server/ServerStatus.xml"
                xs.ReadXml(strUrl)
            End Try

            ' The no column is matched as text. With several matching rows the loop overwrites the
            ' fields, so the last row wins. With no match, Status stays empty and Result ends
            ' empty.
            Dim drRows As DataRow() = xs.Tables("item").Select("no = '" + intServerNo.ToString + "'")
            For Each drRow As DataRow In drRows
                rsResult.Status = drRow.Item("status")
                rsResult.StatusMsg = drRow.Item("statusMsg")
                rsResult.StatusUrl = drRow.Item("statusUrl")
                rsResult.NoticeDate = drRow.Item("noticeDate")
                rsResult.DisableLoginDate = drRow.Item("disableLoginDate")
                rsResult.ForceOutDate = drRow.Item("forceOutDate")
                rsResult.StartWorkDate = drRow.Item("startWorkDate")
                rsResult.EndWorkDate = drRow.Item("endWorkDate")
            Next

            ' Status "0" means no maintenance: Result becomes OFF and every schedule date is
            ' blanked, so no timetable is passed on.
            If rsResult.Status = "0" Then
                rsResult.Result = "OFF"
                rsResult.NoticeDate = ""
                rsResult.DisableLoginDate = ""
                rsResult.ForceOutDate = ""
                rsResult.StartWorkDate = ""
                rsResult.EndWorkDate = ""
            Else

                ' The phase is worked out only when all five dates are present and parse.
                ' StartWorkDate must be valid but is not used in the comparisons below.
                If (rsResult.NoticeDate.Length > 0 And rsResult.DisableLoginDate.Length > 0 And rsResult.ForceOutDate.Length > 0 And rsResult.StartWorkDate.Length > 0 And rsResult.EndWorkDate.Length > 0) Then
                    If IsDate(rsResult.NoticeDate) And
                        IsDate(rsResult.DisableLoginDate) And
                        IsDate(rsResult.ForceOutDate) And
                        IsDate(rsResult.StartWorkDate) And
                        IsDate(rsResult.EndWorkDate) Then

                        ' Each window excludes both of its end times. Example: notice 10:00, login
                        ' block 12:00, force-out 13:00, end 15:00. At 12:30 Result is UNABLE and
                        ' at 14:00 it is LOGOUT. At 09:00, or at exactly 12:00, no branch matches
                        ' and Result stays empty.
                        If Now > rsResult.NoticeDate And Now < rsResult.DisableLoginDate Then
                            rsResult.Result = "NOTICE"

                        ElseIf Now > rsResult.DisableLoginDate And Now < rsResult.ForceOutDate Then
                            rsResult.Result = "UNABLE"

                        ElseIf Now > rsResult.ForceOutDate And Now < rsResult.EndWorkDate Then
                            rsResult.Result = "LOGOUT"

                        ElseIf Now > rsResult.EndWorkDate Then
                            rsResult.Result = ""

                        End If
                    Else
                        ' If any date fails to parse, every schedule field except NoticeDate is
                        ' cleared and Result stays empty.
                        rsResult.DisableLoginDate = ""
                        rsResult.ForceOutDate = ""
                        rsResult.StartWorkDate = ""
                        rsResult.EndWorkDate = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        Return rsResult
    End Function
#End Region

End Class
