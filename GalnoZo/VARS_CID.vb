Module VARS_CID
    '############################ CID 전역변수 (FUNC_CID, frmMainMdi) #############################################
    Public VAR_CID_OPEN As Boolean = False                  ' CID 로그인 상태
    Public VAR_CID_NUMBER As String = ""                    ' 현재 통화 번호
    Public VAR_CID_RECEIVE_TF As Boolean = False            ' 수신(True) / 발신(False)
    Public VAR_CID_CALL_KEY As Integer = 0                  ' 통화 기록 키 (CS_MEMBER_CALL_INSERT)
    Public VAR_CID_MEMBER_KEY As Integer = 0                ' 통화 회원 키
    Public VAR_CID_START_CALL_TF As Boolean = False         ' 통화 시작
    Public VAR_CID_START_TIME As Date                       ' 통화 시작 시각

    '############################ 미등록 번호 문자 (CS_USER_CID_SELECT) ########################################
    Public VAR_CID_UNREG_SMS_SEND_TF As Boolean = False
    Public VAR_CID_UNREG_SMS_NUMBER As String = ""
    Public VAR_CID_UNREG_SMS_MESSAGE As String = ""

    '############################ 녹취 (CS_USER_RECORDON_SELECT) ################################################
    Public VAR_RECORD_STATUS As String = ""                 ' "A" = 사용
    Public VAR_RECORD_PATH As String = ""
    Public VAR_RECORD_PROCESS As Boolean = False
End Module
