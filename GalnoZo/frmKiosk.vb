' Declares the state and controls of a kiosk form where members enter a mobile number and password
' to check in, with optional body-temperature and COVID-19 question screens. The fields hold the
' typed input, which field the keypad is filling, and the member, pass and attendance details. A
' Windows Media Player instance and a set of voice-clip strings back the spoken prompts. The
' constructor builds the controls before running update_init.
Imports Newtonsoft.Json.JsonConvert
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmKiosk
    Inherits GalnoZo.frm00ShowDialog

    '-----------------------------------전역 변수-----------------------------------
    Dim intAuthType As Integer = 1                      ' 사용자 인증방법
    Dim strMemberInputMobile As String = ""             ' 입력받은 휴대폰번호
    Dim strMemberInputPwd As String = ""                ' 입력받은 비밀번호
    Dim strMemberInputTemp As String = ""               ' 측정한 체온
    Dim intInputField As Integer = 0                    ' 활성화된 입력란0: 번호입력, 1: 비밀번호입력
    Dim intMemberKey As Integer = 0                     ' 회원 고유번호
    Dim strMemberName As String = ""                    ' 회원 이름
    Dim strMemberStatus As String = ""                  ' 회원 상태(재등록유도/미사용종료/만료/사용중/OK)
    Dim strProgramName As String = ""                   ' 회원 이용권상품명
    Dim strLockerName As String = ""                    ' 회원 사물함이름
    Dim strEndDate As String = ""                       ' 회원 이용권 만료일
    Dim intRemainCount As Integer = 0                   ' 회원 이용권 잔여횟수
    Dim intAttendKey As Integer = 0                     ' 회원 출석시킨 고유번호
    Dim intAttendType As Integer = 0                    ' 회원 출석 타입
    Dim intPaymentKey As Integer = 0                    ' 회원 이용권구매 고유번호
    Dim sngBodyTemp As Single = 0                       ' 회원 체온
    Dim intMessage As Integer = 0                       ' 키오스크에서 표시될 메시지 종류
    Dim blnKeypadPwdTF As Boolean = False               ' 비밀번호 숨김 여부
    Dim blnKeypadHiddenTF As Boolean = False            ' 키패드 노출 여부
    ''' <summary>
    ''' &amp;HFF00FF00 is ARGB with alpha FF, red 00, green FF and blue 00, which is opaque green;
    ''' as an Integer it is negative (-16711936).
    ''' </summary>
    Dim intActiveBoxColor As Integer = &HFF00FF00       ' 초록색 셀 활성화 색깔

    Dim strTodaySmsSender As String = ""                ' 오늘출석문자 발송번호

    ''' <summary>
    ''' By default the temperature check is off and the COVID-19 questionnaire is on.
    ''' </summary>
    Dim blnCheckBodyTempTF As Boolean = False           ' 체온체크여부
    Dim blnCheckCovid19TF As Boolean = True             ' 코로나19 문진여부

    '-----------------------------------음성-----------------------------------
    Dim player As New WMPLib.WindowsMediaPlayer         ' 음성메시지 플레이어
    ''' <summary>
    ''' These start empty, one string per spoken situation such as entry, exit, re-entry, no input
    ''' and no result.
    ''' </summary>
    Dim strVoiceIn As String = ""
    Dim strVoiceOut As String = ""
    Dim strVoiceOver As String = ""
    Dim strVoiceReIn As String = ""
    Dim strVoiceNoInput As String = ""
    Dim strVoiceNoResult As String = ""
    Dim strVoiceSelectMember As String = ""
    Dim strVoiceSelectProgram As String = ""
    Dim strVoiceSelectTemp As String = ""

    '-----------------------------------이벤트,델리게이트-----------------------------------
    Public Event MemberAttend As MemberAttendEventHandler              ' 회원출석 이벤트

    ''' <summary>
    ''' HTCAPTION (2) and WM_NCLBUTTONDOWN (&amp;HA1) pair with ReleaseCapture and SendMessage in
    ''' the usual Win32 way of dragging a window. Releasing mouse capture and then sending a
    ''' non-client left-button-down on the caption makes Windows start a move.
    ''' </summary>
    Private Const HTCAPTION As Integer = &H2&
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1&

    Private Declare Function ReleaseCapture Lib "user32" () As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' update_init runs only after InitializeComponent has created the controls, so any control it
    ''' reaches already exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        update_init()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the form holds no container-owned components, and managed
        ' parts are released only on an explicit Dispose. MyBase.Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to each control. The imgAtt labels cover Sunday through
    ''' Thursday, one panel each.
    ''' </summary>
    Friend WithEvents Panel8 As Panel
    Friend WithEvents imgAttThu As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents imgAttWed As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents imgAttTue As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents imgAttMon As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents imgAttSun As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' The context menu offers normal and maximised window states, close and kiosk settings.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents mnuWinNormal As ToolStripMenuItem
    Friend WithEvents mnuWinMax As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuWinClose As ToolStripMenuItem
    Friend WithEvents pnlOneLineNotice As Panel
    Friend WithEvents txtOneLineNotice As Label
    Friend WithEvents btnToStart As Label
    ''' <summary>
    ''' Three yes/no button pairs answer questions lblQ1 to lblQ3, and btnSave submits them.
    ''' </summary>
    Friend WithEvents pnlCovid19Check As Panel
    Friend WithEvents chkAsk3No As RiverControl.RiverButton
    Friend WithEvents chkAsk3Yes As RiverControl.RiverButton
    Friend WithEvents chkAsk2No As RiverControl.RiverButton
    Friend WithEvents chkAsk2Yes As RiverControl.RiverButton
    Friend WithEvents chkAsk1No As RiverControl.RiverButton
    Friend WithEvents chkAsk1Yes As RiverControl.RiverButton
    Friend WithEvents lblQ3 As Label
    Friend WithEvents btnSave As RiverControl.RiverButton
    Friend WithEvents lblQ2 As Label
    Friend WithEvents lblQ1 As Label
    ''' <summary>
    ''' The body-temperature screen shows the measured value in txtBodyTemp inside an
    ''' active-highlight panel.
    ''' </summary>
    Friend WithEvents pnlBodyTemp As Panel
    Friend WithEvents txtTitleBodyTempDesc As Label
    Friend WithEvents pnlBodyTempActive As Panel
    Friend WithEvents RiverPanel6 As RiverControl.RiverPanel
    Friend WithEvents txtBodyTemp As Label
    Friend WithEvents txtTitleBodyTemp As Label
    Friend WithEvents mnuKioskConfig As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents btnReserveAdd As RiverControl.RiverButton
End Class
