''' <summary>
''' Holds one result record as settable properties: a success flag, an integer key, identifiers,
''' goods and amounts, buyer contact details, an expiry date, a result code and message, order
''' details, and authorization fields. Defaults are False, 0 and empty strings, so an unset field
''' reads as empty rather than Nothing.
''' </summary>
Public Class InnoResult
    Public Property result As Boolean = False

    Public Property tranKey As Integer = 0

    Public Property mid As String = ""
    Public Property moid As String = ""
    Public Property tid As String = ""

    Public Property goodsName As String = ""
    Public Property amt As String = ""
    Public Property dutyFreeAmt As String = ""

    Public Property buyerName As String = ""
    Public Property buyerTel As String = ""
    Public Property buyerEmail As String = ""

    Public Property payExpDate As String = ""

    Public Property userId As String = ""

    Public Property resultCode As String = ""
    Public Property resultMsg As String = ""

    Public Property orderUrl As String = ""
    Public Property orderContents As String = ""

    Public Property authDate As String = ""
    Public Property authCode As String = ""
End Class
