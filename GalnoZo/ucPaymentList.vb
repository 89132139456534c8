' Part of a designer-generated user control based on uc00UserControl, declaring search input
' controls, integer key fields, a member phone-call event and a load-complete flag.
Imports System.ComponentModel
Imports GalnoZo.ktwsDBTA
Imports RiverControl
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPaymentList
    Inherits uc00UserControl

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class's methods attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents dtpInnoPayDate As RiverControl.rcDateTermSearch
    Friend WithEvents btnInnoPaySearch As RiverControl.RiverButton
    Friend WithEvents txtInnoPayKeyword As RiverControl.RiverTextBox

    '20180228 추가
    Private intMemberKey As Integer
    ''' <summary>
    ''' Like the other Integer keys here, this starts at 0 until assigned.
    ''' </summary>
    Private intPaymentKey As Integer
    Private intAccountKey As Integer
    Private intKsCatKey As Integer
    Private intInnoPayKey As Integer

    '20180427 맴버 전화버튼 이벤트 생성
    Public Event MemberPhoneCall As MemberPhoneCallEventHandler

    ''' <summary>
    ''' As a Boolean field, this is False when the control is constructed.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean

End Class
