' Holds the shared state for the employment certificate printout: the certificate's text and image
' fields, the drawing resources, and the page geometry. The constructor takes only the program
' icon and the document title; everything else is set through the setters or built by initPrint
' before drawing.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Text

Public Class EmploymentPrint

#Region "공통인쇄 변수"
    ''' <summary>
    ''' Drawable page sides in millimeters; initPrint assigns them to sngWidth and sngHeight,
    ''' swapping them for landscape.
    ''' </summary>
    Private Const A4_SIDE_LONG = 257             'A4(257mm * 170mm) - 277.5 = 20.5
    Private Const A4_SIDE_SHORT = 170            'A4(210mm * 297mm)
#End Region

#Region "출력 전역 변수"
    Dim iconProgram As Icon                             '프로그램 아이콘
    Dim strPrintTitle As String = ""                    '문서명

    Dim strStaffName As String = ""
    Dim strStaffMobile As String = ""
    Dim strStaffSsn As String = ""
    Dim strStaffZip As String = ""
    Dim strStaffAddr As String = ""
    Dim strStaffGroup As String = ""
    Dim strStaffGrade As String = ""
    Dim strStartDate As String = ""
    Dim strEndDate As String = ""
    Dim strWorkPeriod As String = ""
    Dim strUse As String = ""
    Dim strPublishDate As String = ""

    Dim strCompanyTitle As String = ""
    Dim intCompanyDojang As Image
#End Region

#Region "출력 지정"

    '출력에 사용하는 변수 선언
    Dim blnWayWidthTF As Boolean = False         '가로, 세로여부
    ''' <summary>
    ''' Base size in points for the contents font; the header font is one point larger.
    ''' </summary>
    Dim sngFontSize As Single = 10

    ''' <summary>
    ''' The fonts, pens and the XYPOS and size fields below stay Nothing or zero until initPrint
    ''' creates them, and initPrint disposes the old fonts and pens each time it runs.
    ''' </summary>
    Dim fnt_Title As Font                               '맑은 고딕, 18:제목폰트
    Dim fnt_Header As Font                              '맑은 고딕, 11:제목폰트
    Dim fnt_Contents As Font                            '맑은 고딕, 10:내용폰트

    Dim pen_Header As Pen                               '실선
    Dim pen_Line As Pen                                 '실선1
    Dim pen_Dot As Pen                                  '점선

    Dim col_OutLine As Color = Color.Black
    Dim col_InLine As Color = Color.Black
    Dim col_DotLine As Color = Color.Silver
    Dim col_Header As Color = Color.WhiteSmoke

    Dim strFormatAgin As New StringFormat               '가운데 출력
    Dim strCenter As New StringFormat                   '가운데 출력
    Dim strFar As New StringFormat                      '우측 출력
    Dim strNear As New StringFormat                     '좌측 출력
    Dim strNearTop As New StringFormat                  '좌측 상단 출력
    Dim strAlign As New StringFormat

    Dim XYPOS_CENTER As Single = 0                      '중앙 좌표
    Dim XYPOS_X As Single = 0                           '출력 시작위치(X)
    Dim XYPOS_Y As Single = 0                           '출력 시작위치(Y)
    Dim sngHeight As Single = 0
    Dim sngWidth As Single = 0

    Dim strText As String = ""

#End Region

    ''' <summary>
    ''' The title becomes both the print document name and the heading drawn at the top of the page.
    ''' </summary>
    Public Sub New(ByVal Program As Icon, ByVal PrintTitle As String)
        iconProgram = Program
        strPrintTitle = PrintTitle
    End Sub

End Class
