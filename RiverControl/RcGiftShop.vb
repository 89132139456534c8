''' <summary>
''' Holds the gift shop project's identifying constants and a shared lookup that reads one user's
''' stored money balance from the gift shop database through a stored procedure.
''' </summary>
Public Class RcGiftShop

    '-------------------------------------------------------------------------------
    '   선언부
    '-------------------------------------------------------------------------------
    Public Const GIFTSHOP_PROJECT_KEY As Integer = 1002             ' 프로젝트 키
    Public Const GIFTSHOP_PROJECT_CODE As String = "GiftShop"       ' 프로젝트 코드
    Public Const GIFTSHOP_MSG_TITLE As String = "BIZ 기프트샵"      ' 메세지 타이틀


    '-------------------------------------------------------------------------------
    '   기능 : 기프트 샵 DB 상에 저장된 돈 가져오기
    '   인수 : 프로젝트 키, 유저 키
    '-------------------------------------------------------------------------------
    Public Shared Function fnGetMoney(ByVal intProjectKey As Integer, ByVal intUserKey As Integer) As Integer
        ' Stays 0 unless the scalar call and its integer conversion both succeed, so a failed
        ' lookup and a zero balance look the same to the caller.
        Dim intRtn As Integer = 0

        Try
            intRtn = CInt(RcDbConn.fnGetExecProcScalarMsg("CO_GIFT..CS_MONEY_SELECT", _
                                                     New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                                                                    New SqlClient.SqlParameter("@UserKey", intUserKey)}))
        Catch ex As Exception
            ' The exception is reported under this method's name and is not rethrown.
            RcReport.fnErrorReportMyself("RcGiftShop:fnGetMoney", ex, "")
        End Try

        Return intRtn
    End Function

End Class
