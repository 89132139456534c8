Imports System.ComponentModel

''' <summary>
''' A phone number box: an optional area-number list (fnSetAreaNumberTF) whose entries follow
''' fnSetAreaNumberType, and the number typed beside it.
''' </summary>
Public Class rcPhoneBox
    Inherits UserControl

    ''' <summary>
    ''' The area-number list: NONE empty, Phone area codes and mobile prefixes, SMS mobile prefixes
    ''' only, WIDE area codes, mobile prefixes and nationwide representative numbers.
    ''' </summary>
    Public Enum NumberType
        NONE = 0
        Phone = 1
        SMS = 2
        WIDE = 3
    End Enum

    Private Shared ReadOnly arMobile() As String = {"010", "011", "016", "017", "018", "019"}
    Private Shared ReadOnly arArea() As String = {"02", "031", "032", "033", "041", "042", "043", "044", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070"}
    Private Shared ReadOnly arWide() As String = {"1588", "1577", "1566", "1544", "1600", "1644", "1661", "1670", "1688", "1800", "1855", "1877", "1899"}

    Private cboArea As New ComboBox With {.Dock = DockStyle.Left, .Width = 64, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private txtNumber As New TextBox With {.Dock = DockStyle.Fill, .MaxLength = 14}
    Private ntType As NumberType = NumberType.NONE
    Private blnAreaTF As Boolean = True

    Public Sub New()
        Controls.Add(txtNumber)
        Controls.Add(cboArea)
        AddHandler txtNumber.GotFocus, Sub(s, e) OnGotFocus(e)
        AddHandler txtNumber.KeyPress, Sub(s, e) e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-"c Or Char.IsControl(e.KeyChar))
    End Sub

    Public Property fnSetAreaNumberTF As Boolean
        Get
            Return blnAreaTF
        End Get
        Set(value As Boolean)
            Dim strNumber As String = fnGetNumber()
            blnAreaTF = value
            cboArea.Visible = value
            fnSetNumber = strNumber
        End Set
    End Property

    Public Property fnSetAreaNumberType As NumberType
        Get
            Return ntType
        End Get
        Set(value As NumberType)
            Dim strNumber As String = fnGetNumber()
            ntType = value
            cboArea.Items.Clear()
            If value = NumberType.Phone Or value = NumberType.WIDE Then cboArea.Items.AddRange(arArea)
            If value <> NumberType.NONE Then cboArea.Items.AddRange(arMobile)
            If value = NumberType.WIDE Then cboArea.Items.AddRange(arWide)
            fnSetNumber = strNumber
        End Set
    End Property

    ''' <summary>
    ''' Setting picks the longest listed area number the digits start with (while the list is shown)
    ''' and puts the rest in the box.
    ''' </summary>
    Public Property fnSetNumber As String
        Get
            Return fnGetNumber()
        End Get
        Set(value As String)
            Dim strDigits As String = fnDigits(value)
            Dim strArea As String = ""
            If blnAreaTF Then
                For Each strItem As String In cboArea.Items
                    If strDigits.StartsWith(strItem) And strDigits.Length > strItem.Length And strItem.Length > strArea.Length Then strArea = strItem
                Next
            End If
            cboArea.SelectedItem = If(strArea = "", Nothing, strArea)
            txtNumber.Text = strDigits.Substring(strArea.Length)
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Overrides Property Text As String
        Get
            Return fnGetNumber()
        End Get
        Set(value As String)
            fnSetNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The area number and the number as digits, or with dashes when blnDashTF is True.
    ''' </summary>
    Public Function fnGetNumber(Optional ByVal blnDashTF As Boolean = False) As String
        Dim strArea As String = If(blnAreaTF And cboArea.SelectedIndex >= 0, CStr(cboArea.SelectedItem), "")
        Dim strDigits As String = strArea & fnDigits(txtNumber.Text)
        If blnDashTF Then Return fnFormatDash(strDigits, strArea.Length)
        Return strDigits
    End Function

    ''' <summary>
    ''' True when the number typed in the box (not picked from the list) is a nationwide
    ''' representative number such as 1588-1234.
    ''' </summary>
    Public ReadOnly Property fnGetWideRepNumberTF As Boolean
        Get
            Return System.Text.RegularExpressions.Regex.IsMatch(fnDigits(txtNumber.Text), "^1[568]\d{6}$")
        End Get
    End Property

    Private Shared Function fnDigits(ByVal strValue As String) As String
        Return New String((If(strValue, "")).Where(Function(c) Char.IsDigit(c)).ToArray)
    End Function

    ''' <summary>
    ''' 01012345678 gives 010-1234-5678, 021234567 gives 02-123-4567, 15881234 gives 1588-1234. The
    ''' area part is intAreaLen digits long, or found from the number when 0.
    ''' </summary>
    Friend Shared Function fnFormatDash(ByVal strDigits As String, ByVal intAreaLen As Integer) As String
        If intAreaLen = 0 Then intAreaLen = If(strDigits.StartsWith("02"), 2, If(strDigits.StartsWith("0"), 3, 0))
        If strDigits.Length <= intAreaLen Then Return strDigits
        Dim strRest As String = strDigits.Substring(intAreaLen)
        Dim strBody As String = If(strRest.Length > 4, strRest.Substring(0, strRest.Length - 4) & "-" & strRest.Substring(strRest.Length - 4), strRest)
        If intAreaLen = 0 Then Return strBody
        Return strDigits.Substring(0, intAreaLen) & "-" & strBody
    End Function
End Class
