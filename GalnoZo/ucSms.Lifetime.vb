' Gives each instance its starting state, with counters and prices at zero, strings empty, flags
' False, and a new DataTable and WindowsMediaPlayer; the constructor builds the designer layout
' and Dispose releases it.
Imports AxLGUBASEOPENAPILib
Imports System.Data.SqlClient
Imports WMPLib

Partial Public Class ucSms
    Inherits uc00UserControl

    'Windows Form 디자이너에 필요합니다.

    Dim intSmsByteCount As Integer = 0
    Dim strMmsFileName As String = ""
    Dim strMmsUUID As String = ""
    Dim intSmsMoney As Integer = 0

    Dim intPriceTalk As Integer = 0
    Dim intPriceTalkF As Integer = 0
    Dim intPriceSms As Integer = 0
    Dim intPriceLms As Integer = 0
    Dim intPriceMms As Integer = 0

    Dim strKakaoTempCode As String = ""
    Dim strKakaoTempMessage As String = ""
    Dim strKakaoButtonName As String = ""
    Dim strKakaoButtonUrl As String = ""

    Dim intMemberKey As Integer = 0

    Dim intDelayCount As Integer = 0
    Dim intDelayMinute As Integer = 0
    Dim blnFishingTF As Boolean = False
    Dim blnSpamDelayTF As Boolean = False

    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    '[*] 'SMS카운트 (2023-02-08)
    Dim dtMember As New DataTable
    '[*] 'Player 미디어 플레이어 (2023-02-20)
    Dim player As New WindowsMediaPlayer()
    Dim strTargetFileNameStart As String = ""

    ''' <summary>
    ''' InitializeComponent creates the designer-defined child controls, so it must run before
    ''' anything touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose and only if the designer created
            ' a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base cleanup still runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
