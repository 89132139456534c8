' Application-wide state lives in modules: a shared card-modify form, KSNET and Innopay status
' fields, combo-box DataTables and FTP connection settings. fnInitDataSet loads the combo tables
' through stored procedures keyed by VARS_LOGIN_USER_KEY, so that key must be set before it is
' called. initFtpInfo fills the default and fax FTP fields from one server request. Both loaders
' pass exceptions to fnErrorReport instead of throwing, so callers can find tables still Nothing
' or fields still empty.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports GalnoZo.RiverControl
Imports FluentFTP
Imports Newtonsoft.Json
Imports GalnoZo.User32

Module VARS_FORM
    ''' <summary>
    ''' One form instance, built with argument 0, shared by every caller through this module field.
    ''' </summary>
    Public frmCard As New frmRfCardModify(0)
End Module

Module VARS_KSNET
    '############################ KSNET 거래 전역변수 Start #############################################
    Public VAR_KSNET_VALID_TF As Boolean = False  ' KSNET 연결상태(True/False)
    Public VAR_KSNET_STATUS As String = ""        ' KSNET 초기화 결과상태 메세지

    '############################ Innopay 거래 전역변수 Start ############################################
    Public VAR_INNOPAY_MID As String = ""             ' Innopay 가맹점 ID

End Module

Module VARS_COMBO
    '############################ CS_COMBO 전역변수 Start #############################################
    Public dtSenderNum, dtMemberGroup, dtUserName, dtRegReason, dtAdverChannel As DataTable    '문자발신자번호/회원구분/등록자명/입회사유/광고채널

    ''' <summary>
    ''' 문자발신자번호 콤보 초기화
    ''' </summary>
    Public Sub fnInitDataSetSender()
        Try
            ' If this call throws, the assignment never happens and dtSenderNum keeps its previous
            ' value, which is Nothing on the first load.
            dtSenderNum = DBCONN.fnGetExecProcSelect(0, "CS_USER_SENDERNUM_SELECT_COMBO", _
                                                     {New SqlParameter("@UserKey",
                                                                       VARS_LOGIN_USER_KEY)})
        Catch ex As Exception
            fnErrorReport("VARS_COMBO:fnInitDataSetSender", ex)
        End Try

    End Sub

    ''' <summary>
    ''' 콤보관할 DataTable 초기화
    ''' </summary>
    Public Sub fnInitDataSet()
        ' The loads below run in order, so an exception in one skips those after it, while tables
        ' already loaded keep their new values.
        Try
            ' This call catches and reports its own errors, so a failure there does not stop the
            ' four loads below.
            fnInitDataSetSender()

            ''''''회원구분(그룹)''''''
            dtMemberGroup = DBCONN.fnGetExecProcSelect(0, "CS_USER_GROUP_SELECT", _
                                                       {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})
            ''''''등록자명(CSR아이디)''''''
            dtUserName = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOGINUSER_SELECT_COMBO", _
                                                     {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})
            ''''''입회사유''''''
            dtRegReason = DBCONN.fnGetExecProcSelect(0, "CS_USER_REGREASON_SELECT", _
                                                     {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})
            ''''''광고채널''''''
            dtAdverChannel = DBCONN.fnGetExecProcSelect(0, "CS_USER_ADVERCHANNEL_SELECT", _
                                                     {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)})

        Catch ex As Exception
            fnErrorReport("VARS_COMBO:fnInitDataSet", ex)
        End Try


    End Sub
End Module

Module VARS_FTP
    Public FtpHostname As String = ""
    Public FtpUsername As String = ""
    Public FtpPassword As String = ""
    Public FtpPort As Integer = 0
    Public FtpWorkDir As String = ""

    Public FtpHostnameFax As String = ""
    Public FtpUsernameFax As String = ""
    Public FtpPasswordFax As String = ""
    Public FtpPortFax As Integer = 0
    Public FtpWorkDirFax As String = ""


    Public Sub initFtpInfo()
        ' Any error, such as a null column, stops the loop and is reported, but fields already
        ' assigned stay set.
        Try
            ' An empty host acts as the not-loaded flag: once a default row has set it, later
            ' calls do nothing, but with no default row the query runs again on each call.
            If FtpHostname.Length = 0 Then
                Dim dt = DBREQ.fnGetServerReqSelect("CO_CALROFEN..CS_DEF_FTP_SELECT", {New SqlParameter("@ProjectKey", 31)})
                If dt.Rows.Count > 0 Then
                    For Each r As DataRow In dt.Rows
                        ' A blank FtpDiv in any case, including a null one since DBNull.ToString
                        ' gives "", or "default" fills the main set, and "fax" fills the fax set.
                        ' Other values are ignored, and when two rows match, the later one wins.
                        If r.Item("FtpDiv").ToString.Length = 0 Or r.Item("FtpDiv").ToString.ToLower.Equals("default") Then
                            FtpHostname = r.Item("FtpHost")
                            FtpUsername = r.Item("FtpId")
                            FtpPassword = r.Item("FtpPwd")
                            ' The column value is converted implicitly to Integer, so a
                            ' non-numeric value throws here.
                            FtpPort = r.Item("FtpPort")
                            FtpWorkDir = r.Item("FtpDirBase")
                        ElseIf r.Item("FtpDiv").ToString.ToLower.Equals("fax") Then
                            FtpHostnameFax = r.Item("FtpHost")
                            FtpUsernameFax = r.Item("FtpId")
                            FtpPasswordFax = r.Item("FtpPwd")
                            FtpPortFax = r.Item("FtpPort")
                            FtpWorkDirFax = r.Item("FtpDirBase")
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            fnErrorReport("VARS_FTP:initFtpInfo", ex)
        End Try
    End Sub


End Module
