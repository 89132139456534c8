''' <summary>
''' Holds shared startup state that Main fills from the arguments or the downloaded program list.
''' </summary>
Module Vars
    Public PROJECT_CODE As String = ""
    Public PROJECT_NAME As String = ""
    Public PROJECT_XML_ADDRESS As String = ""
    Public LAST_PROCESS As String = ""
    Public RESTORE_MODE As Boolean = False
    Public BETA_MODE As Boolean = False

    Public strETC_PARA As String = ""
End Module
