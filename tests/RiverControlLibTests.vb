Imports System.Data.SqlClient
Imports System.Drawing
Imports RiverControl
Imports Xunit

''' <summary>RcUserLib's formatting rules: money, dates and phone numbers.</summary>
Public Class RcUserLibFormatTests
    <Fact>
    Public Sub MoneyGetsThousandsSeparatorsAndBadValuesGiveZero()
        ' fnFormatComma takes numbers or text and keeps the sign. Text that is not a number, and
        ' DBNull, both give "0". fnFormatInteger strips the separators, and empty text gives "0".
        Assert.Equal("1,234,567", RcUserLib.fnFormatComma(1234567))
        Assert.Equal("-5,000", RcUserLib.fnFormatComma("-5000"))
        Assert.Equal("0", RcUserLib.fnFormatComma("abc"))
        Assert.Equal("0", RcUserLib.fnFormatComma(DBNull.Value))
        Assert.Equal("1234567", RcUserLib.fnFormatInteger("1,234,567"))
        Assert.Equal("0", RcUserLib.fnFormatInteger(""))
    End Sub

    <Fact>
    Public Sub DatesAndTimesFormatAndEmptyCellsGiveEmptyText()
        ' 10 March 2024 is a Sunday, so the weekday is "일" and red. The Saturday before is blue,
        ' and passing False turns it black. A month or day of 0 gives an empty birthday.
        Dim dt As New Date(2024, 3, 10, 14, 7, 0)
        Assert.Equal("2024-03-10", RcUserLib.fnFormatDate(dt))
        Assert.Equal("2024-03-10", RcUserLib.fnFormatDate("2024-03-10 09:00:00"))
        Assert.Equal("14:07", RcUserLib.fnFormatTime(dt))
        Assert.Equal("10일 14:07", RcUserLib.fnFormatDateTime(dt, "dd일 HH:mm"))
        Assert.Equal("", RcUserLib.fnFormatDate(DBNull.Value))
        Assert.Equal("일", RcUserLib.fnFormatWeekday(dt))
        Assert.Equal(Color.Red, RcUserLib.fnFormatWeekdayColor(dt))
        Assert.Equal(Color.Blue, RcUserLib.fnFormatWeekdayColor(dt.AddDays(-1)))
        Assert.Equal(Color.Black, RcUserLib.fnFormatWeekdayColor(dt.AddDays(-1), False))
        Assert.Equal("1990-05-03", RcUserLib.fnFormatBirthday(1990, 5, 3, False))
        Assert.Equal("", RcUserLib.fnFormatBirthday(1990, 0, 0, False))
    End Sub

    ''' <summary>
    ''' The prefix decides the first part: 02 takes two digits, 010 and 011 three, 0505 four. The
    ''' last four digits always end the number, and a 1588 number splits 4-4. Hyphenated input
    ''' passes through, and input too short to split is left as is.
    ''' </summary>
    <Theory>
    <InlineData("01012345678", "010-1234-5678")>
    <InlineData("0111234567", "011-123-4567")>
    <InlineData("0212345678", "02-1234-5678")>
    <InlineData("021234567", "02-123-4567")>
    <InlineData("050512345678", "0505-1234-5678")>
    <InlineData("15881234", "1588-1234")>
    <InlineData("010-1234-5678", "010-1234-5678")>
    <InlineData("123", "123")>
    Public Sub PhoneNumbersGetHyphens(strPhone As String, expected As String)
        Assert.Equal(expected, strPhone.fnFormatPhoneNumber())
    End Sub

    <Fact>
    Public Sub PhoneNumbersAreValidatedWithOrWithoutHyphens()
        ' Hyphenated and plain digits are both accepted; "02-12345" is too short and a letter
        ' makes a number invalid.
        Assert.True(RcUserLib.fnValidPhoneNumber("010-1234-5678"))
        Assert.True(RcUserLib.fnValidPhoneNumber("15881234"))
        Assert.False(RcUserLib.fnValidPhoneNumber("02-12345"))
        Assert.False(RcUserLib.fnValidPhoneNumber("010-1234-567a"))
    End Sub
End Class

''' <summary>RcUserLib's crypto: the AES the data service speaks, and MD5.</summary>
Public Class RcUserLibCryptoTests
    <Fact>
    Public Sub AesMatchesTheServiceKeyDerivationAndRoundTrips()
        ' Key and IV are the key string's UTF-8 bytes padded with zeros to 16 (openssl gives the same).
        Assert.Equal("y0MvnD/RBuuwi2XsYJFels==", RcUserLib.fnGetEncryptAES("홍길동", "YOUR_AES_KEY"))
        ' Encrypting and then decrypting with the same key must restore the exact text,
        ' URL-encoded UTF-8 included. Input that is not Base64 decrypts to "" instead of throwing.
        Dim strPlain As String = "qry=CS_USER_LOGIN&auth=&UserName=" & RcUserLib.fnGetUrlEncodeUtf8("김대표")
        Assert.Equal(strPlain, RcUserLib.fnGetDecryptAES(RcUserLib.fnGetEncryptAES(strPlain, "csid"), "csid"))
        Assert.Equal("", RcUserLib.fnGetDecryptAES("not base64", "csid"))
    End Sub

    ''' <summary>
    ''' The digest is compared as 32 lower-case hex characters.
    ''' </summary>
    <Fact>
    Public Sub Md5IsLowerCaseHexOfUtf8()
        ' The seeded owner's stored password: MD5 of "ho" + "fit1234" + "use".
        Assert.Equal("8cbc330a6058c05244e282d035b0a4ea", RcUserLib.fnGetMD5("hofit1234use"))
    End Sub
End Class

''' <summary>RcCode.fnIf and RiverCombo.fnSetKey's numeric match.</summary>
Public Class RcCodeTests
    <Fact>
    Public Sub FnIfGivesTheDefaultForMissingOrEmptyCodes()
        ' fnIf counts positions from the value after the name. Position 0 holds 120, DBNull at 1
        ' and "" at 2 give the default, and position 5, past the end, also gives the default.
        Dim cc As New RcCode("col", 120, DBNull.Value, "")
        Assert.Equal(120, cc.fnIf(0, 0))
        Assert.Equal(0, cc.fnIf(1, 0))
        Assert.Equal(7, cc.fnIf(2, 7))
        Assert.Equal(3, cc.fnIf(5, 3))
    End Sub

    <Fact>
    Public Sub NumericKeySelectsTheCodeOfTheSameNumber()
        Dim cbo As New RiverCombo
        cbo.Items.Add(New RcCode("A", "7"))
        cbo.Items.Add(New RcCode("B", "8"))
        ' "008" matches the code "8" by number, selecting index 1, where a text comparison would
        ' match nothing.
        cbo.fnSetKey = "008"
        Assert.Equal(1, cbo.SelectedIndex)
    End Sub
End Class

''' <summary>RcDbConn on the HTTP path (no SQL Server rows), against the data server stand-in.</summary>
<Collection("DataServer")>
Public Class RcDbConnTests
    ''' <summary>
    ''' Over HTTP the notice select must return exactly one row with a positive NoticeKey.
    ''' </summary>
    <Fact>
    Public Sub ZensatecSelectReturnsTheRows()
        Dim dt As DataTable = RcDbConn.fnGetExecProcSelectZensatec("CO_CALROFEN..CS_NOTICE_SELECT_NEW",
                                                                   New SqlParameter("@ProgramCode", "GalnoZo"),
                                                                   New SqlParameter("@NoticeKey", 0))
        Assert.Equal(1, dt.Rows.Count)
        Assert.True(CInt(dt.Rows(0)("NoticeKey")) > 0)
    End Sub

    <Fact>
    Public Sub ScalarReturnsTheFirstCellSoCIntWorks()
        ' The scalar call returns the first cell, which CInt converts; the other scalar call must
        ' give the same value as text.
        Dim intKey As Integer = CInt(RcDbConn.fnGetExecProcScalarMsg("CO_CALROFEN..CS_NOTICE_SELECT_NEW",
                                                                    New SqlParameter("@ProgramCode", "GalnoZo"),
                                                                    New SqlParameter("@NoticeKey", 0)))
        Assert.True(intKey > 0)
        Assert.Equal(intKey.ToString, RcDbConn.fnGetExecProcScalarZensatec("CO_CALROFEN..CS_NOTICE_SELECT_NEW",
                                                                           New SqlParameter("@ProgramCode", "GalnoZo"),
                                                                           New SqlParameter("@NoticeKey", 0)).ToString)
    End Sub
End Class
