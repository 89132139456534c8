''' <summary>
''' Defines the automatic SMS message type codes and a shared table of per-type settings, together
''' with integer push flags that all start at 1.
''' </summary>
Module VARS_AUTOSMS
    ''' <summary>
    ''' Settings for one automatic message type: whether it is enabled, its text, sender, send time
    ''' and the LmsTF flag.
    ''' </summary>
    Public Structure SMS_LIST
        Dim SmsType As Integer
        Dim UseTF As Boolean
        Dim SmsMessage As String
        Dim Sender As String
        Dim SendTime As Integer
        Dim LmsTF As Boolean
    End Structure

    ''' <summary>
    ''' Codes are not declared in numeric order and skip a value: 18 and 21 sit among the lower
    ''' codes, and 20 belongs to no constant here.
    ''' </summary>
    Public Const SMS_TYPE_NEW_MEMBER As Integer = 1         '신규회원
    Public Const SMS_TYPE_PROGRAM_ADD As Integer = 2        '회원권 추가 
    Public Const SMS_TYPE_PROGRAM_SECEDE As Integer = 3     '회원권 탈퇴
    Public Const SMS_TYPE_PROGRAM_COUNT0 As Integer = 18    '회원권 횟수소진 
    Public Const SMS_TYPE_PAYMENT_ADD As Integer = 4        '결제내역 추가 
    Public Const SMS_TYPE_PAYMENT_ADD_RECEIPT As Integer = 21  '결제내역 추가 
    Public Const SMS_TYPE_ABSENT_3 As Integer = 5           '결석(3) 
    Public Const SMS_TYPE_ABSENT_7 As Integer = 6           '결석(7) 
    Public Const SMS_TYPE_ABSENT_15 As Integer = 7          '결석(15) 
    Public Const SMS_TYPE_SECEDE_ALARAM_1 As Integer = 8    '탈퇴알람 1개월
    Public Const SMS_TYPE_SECEDE_ALARAM_3 As Integer = 9    '탈퇴알람 3개월 
    Public Const SMS_TYPE_SECEDE_ALARAM_6 As Integer = 10   '탈퇴알람 6개월
    Public Const SMS_TYPE_ATTEND_IN As Integer = 11         '출근
    Public Const SMS_TYPE_ATTEND_OUT As Integer = 12        '퇴근
    Public Const SMS_TYPE_POINT_PLUS As Integer = 13        '포인트적립
    Public Const SMS_TYPE_POINT_MINUS As Integer = 14       '포인트차감 
    Public Const SMS_TYPE_DELAY_ADD As Integer = 15         '연장  
    Public Const SMS_TYPE_BIRTHDAY As Integer = 16          '회원생일자동문자 
    Public Const SMS_TYPE_WEDDINGDAY As Integer = 17          '회원결혼기념일자동문자 
    Public Const SMS_TYPE_BODYCHECKDAY As Integer = 19          '체성분측정날짜 

    Private Const SMS_MAX_LIMIT As Integer = 100
    ''' <summary>
    ''' An upper bound of 100 gives 101 slots, indices 0 through 100, enough to cover every type
    ''' code above.
    ''' </summary>
    Public SMS(SMS_MAX_LIMIT) As SMS_LIST
    Public PUSH_LOGIN_TF As Integer = 1
    Public PUSH_NEWMEM_TF As Integer = 1
    Public PUSH_PAYMENT_TF As Integer = 1
    Public PUSH_NEWATTEND_TF As Integer = 1
    Public PUSH_DELAY_TF As Integer = 1
End Module
