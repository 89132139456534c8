Imports System.Data.SqlClient

Module VARS
    '############################ 로그인 계정 전역변수 (frmLogin: CS_USER_LOGIN) #############################
    Public VARS_LOGIN_USER_KEY As Integer = 0               ' 계정 키 (2 = 테스트 계정)
    Public VARS_LOGIN_LOGINUSER_KEY As Integer = 0          ' 직원 로그인 키 (0 = 대표 로그인)
    Public VARS_LOGIN_USER_ID As String = ""                ' 로그인 아이디
    Public VARS_LOGIN_USER_NAME As String = ""              ' 대표자명
    Public VARS_LOGIN_USER_TEL As String = ""               ' 대표 전화
    Public VARS_LOGIN_USER_MOBILE As String = ""            ' 대표 휴대폰
    Public VARS_LOGIN_USER_REGID As String = ""             ' 사용자 앱 FCM 등록 아이디
    Public VARS_LOGIN_USER_REGID_ADMIN As String = ""       ' 관리자 앱 FCM 등록 아이디
    Public VARS_LOGIN_COMPANY_TITLE As String = ""          ' 상호
    Public VARS_LOGIN_COUNT As Integer = 0                  ' 로그인 횟수
    Public VARS_LOGIN_TEST_MODE_TF As Boolean = False       ' 테스트 계정
    Public VARS_LOGIN_DUAL_MODE_TF As Boolean = False       ' 중복 실행
    Public VARS_LOGIN_NAME_AUTH_TF As Boolean = False       ' 본인 인증 완료
    Public VARS_LOGIN_WHITE_TF As Boolean = False           ' 자동 차단 제외
    Public VARS_LOGIN_SPAMWARN_TF As Boolean = False        ' 스팸 경고
    Public VARS_LOGIN_SPAMBLOCK_TF As Boolean = False       ' 문자 발송 차단
    Public VARS_ADMIN_TF As Boolean = False                 ' 관리자 계정
    Public VARS_ADMIN_PERMIT_TF As Boolean = False          ' 직원 관리자 권한

    '############################ 직원 권한 (CS_USER_LOGINUSER_SELECT) ##########################################
    Public VARS_MEMBER_LIST_TF As Boolean = True
    Public VARS_MEMBER_PROGRAM_TF As Boolean = True
    Public VARS_MEMBER_PAYMENT_TF As Boolean = True
    Public VARS_MENU_ATTEND_TF As Boolean = True
    Public VARS_MENU_PAYMENT_TF As Boolean = True
    Public VARS_MENU_STATUS_TF As Boolean = True
    Public VARS_PERMIT_MEMBER_ADD_TF As Boolean = True
    Public VARS_PERMIT_MEMBER_REMOVE_TF As Boolean = True
    Public VARS_SMS_TF As Boolean = True
    Public VARS_EXCEL_TF As Boolean = True
    Public VARS_PRINT_TF As Boolean = True

    '############################ 기타 ##########################################################################
    Public VARS_PATH As String = ""                         ' 로컬 데이터 폴더
    Public VARS_MEMBER_COUNT As Integer = 0                 ' 회원수
    Public VARS_KAKAO_SENDER_KEY As String = ""             ' 카카오 발신 프로필 키
    Public VARS_ARS_080_NUMBER As String = ""               ' 080 수신거부 번호
    Public VAR_ETC1_NAME As String = ""                     ' 기타정보1 이름
    Public VAR_ETC2_NAME As String = ""                     ' 기타정보2 이름
    Public VAR_POINT_CASH_PER As Integer = 10               ' 현금 결제 포인트 %
    Public VAR_POINT_CREDIT_PER As Integer = 10             ' 카드 결제 포인트 %
    Public VAR_ONE_MONTH_CASE As Integer = 0                ' 종료일 보정 일수 (0 이하)
    Public VAR_ATTEND_END_MEMBER_TF As Boolean = True       ' 만기 회원 출석 허용

    '############################ FCM ###########################################################################
    ''' <summary>
    ''' An empty key means "not loaded yet"; initFcmInfo relies on this.
    ''' </summary>
    Public VARS_FCM_APIKEY As String = ""
    Public VARS_FCM_SENDERID As String = ""

    Public Sub initFcmInfo()
        ' Same pattern as VARS_FTP.initFtpInfo: load once while the key is empty, swallow errors.
        Try
            If VARS_FCM_APIKEY.Length = 0 Then
                Dim dt = DBREQ.fnGetServerReqSelect("CO_CALROFEN..CS_DEF_FCM_SELECT", {New SqlParameter("@ProjectKey", 31)})
                If dt.Rows.Count > 0 Then
                    For Each r As DataRow In dt.Rows
                        VARS_FCM_APIKEY = r.Item("FcmApiKey")
                        VARS_FCM_SENDERID = r.Item("FcmSenderId")
                    Next
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

End Module
