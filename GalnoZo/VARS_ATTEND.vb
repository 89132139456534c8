Module VARS_ATTEND
    '############################ 출입 명칭 (frmConfigAttend: AttendInName / AttendOutName) #####################
    Public VARS_ATTEND_IN_NAME As String = "입장"
    Public VARS_ATTEND_OUT_NAME As String = "퇴장"

    ''' <summary>
    ''' AttendType column of the attendance procs: 0 in, 1 out, -1 alert (expired / refused).
    ''' </summary>
    Public Enum AttendType
        [In] = 0
        Out = 1
        Alert = -1
    End Enum
End Module
