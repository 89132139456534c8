Imports Xunit

Public Class JaldaNorFormatTests
    ''' <summary>
    ''' Each case checks thousands grouping; non-numeric text and zero both come back as "0".
    ''' </summary>
    <Theory>
    <InlineData("1234567", "1,234,567")>
    <InlineData("abc", "0")>
    <InlineData("0", "0")>
    Public Sub FormatCommaGroupsThousandsAndRejectsText(value As String, expected As String)
        Assert.Equal(expected, JaldaNor.Common.fnFormatComma(value))
    End Sub

    <Fact>
    Public Sub FormatIntegerStripsCommas()
        ' FormatInteger removes commas, and empty input also yields "0".
        Assert.Equal("1234567", JaldaNor.Common.FormatInteger("1,234,567"))
        Assert.Equal("0", JaldaNor.Common.FormatInteger(""))
    End Sub
End Class
