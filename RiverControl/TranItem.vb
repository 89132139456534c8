''' <summary>
''' Holds one row of product, quantity and price values as raw strings. Each numeric field has a
''' string property for display and a read-only Integer companion. Both read the same stored text,
''' so the two views cannot drift apart.
''' </summary>
Public Class TranItem
    ''' <summary>
    ''' Descriptive fields start empty and are returned exactly as set, with no validation or
    ''' formatting.
    ''' </summary>
    Private strProductDiv As String = ""
    Private strProductName As String = ""
    Private strProductOption As String = ""
    Private strProductStd As String = ""

    ''' <summary>
    ''' Numeric fields keep the text the caller assigned; nothing parses them until a getter runs.
    ''' </summary>
    Private strCount As String = ""
    Private strPriceOne As String = ""
    Private strPriceSum As String = ""
    Private strPriceVat As String = ""
    Private strPriceSale As String = ""
    Private strPriceTotal As String = ""

    Private strUnCollect As String = ""

    Private strEtcMemo As String = ""

    Public Property ProductDiv() As String
        Get
            Return strProductDiv
        End Get
        Set(ByVal Value As String)
            strProductDiv = Value
        End Set
    End Property

    Public Property ProductName() As String
        Get
            Return strProductName
        End Get
        Set(ByVal Value As String)
            strProductName = Value
        End Set
    End Property

    Public Property ProductOption() As String
        Get
            Return strProductOption
        End Get
        Set(ByVal Value As String)
            strProductOption = Value
        End Set
    End Property

    Public Property ProductStd() As String
        Get
            Return strProductStd
        End Get
        Set(ByVal Value As String)
            strProductStd = Value
        End Set
    End Property


    ''' <summary>
    ''' The setter stores text unchanged, so assigning back the value read from this getter stores
    ''' the formatted form rather than the original text.
    ''' </summary>
    Public Property Count() As String
        Get
            ' Only text that IsNumeric accepts goes through fnFormatComma. Empty or non-numeric
            ' text, such as "", is returned as stored.
            If IsNumeric(strCount) = True Then
                Return fnFormatComma(strCount)
            Else
                Return strCount
            End If
        End Get
        Set(ByVal Value As String)
            strCount = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads the raw field, not the formatted getter, and yields 0 for empty or non-numeric text,
    ''' so callers can do arithmetic without a separate check.
    ''' </summary>
    Public ReadOnly Property CountInt() As Integer
        Get
            If IsNumeric(strCount) = True Then
                ' CInt rounds fractions to the nearest even integer, so "2.5" gives 2 and "3.5"
                ' gives 4. Numeric text beyond the Integer range passes IsNumeric but makes CInt
                ' throw an OverflowException.
                Return CInt(strCount)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Follows the same pattern as Count: formatted when numeric, otherwise the stored text.
    ''' </summary>
    Public Property PriceOne() As String
        Get
            If IsNumeric(strPriceOne) = True Then
                Return fnFormatComma(strPriceOne)
            Else
                Return strPriceOne
            End If

        End Get
        Set(ByVal Value As String)
            strPriceOne = Value
        End Set
    End Property
    ''' <summary>
    ''' A result of 0 can mean either a blank or unparsable field or a real zero price.
    ''' </summary>
    Public ReadOnly Property PriceOneInt() As Integer
        Get
            If IsNumeric(strPriceOne) = True Then
                Return CInt(strPriceOne)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Nothing in this class computes this value from count and unit price; it is whatever the
    ''' caller stored.
    ''' </summary>
    Public Property PriceSum() As String
        Get
            If IsNumeric(strPriceSum) = True Then
                Return fnFormatComma(strPriceSum)
            Else
                Return strPriceSum
            End If

        End Get
        Set(ByVal Value As String)
            strPriceSum = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 for non-numeric text and applies the same rounding and overflow behaviour as
    ''' CountInt.
    ''' </summary>
    Public ReadOnly Property PriceSumInt() As Integer
        Get
            If IsNumeric(strPriceSum) = True Then
                Return CInt(strPriceSum)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Set independently of the other prices; no tax is calculated here.
    ''' </summary>
    Public Property PriceVat() As String
        Get
            If IsNumeric(strPriceVat) = True Then
                Return fnFormatComma(strPriceVat)
            Else
                Return strPriceVat
            End If

        End Get
        Set(ByVal Value As String)
            strPriceVat = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 for non-numeric text.
    ''' </summary>
    Public ReadOnly Property PriceVatInt() As Integer
        Get
            If IsNumeric(strPriceVat) = True Then
                Return CInt(strPriceVat)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Follows the same store-raw, format-on-read pattern as the other price fields.
    ''' </summary>
    Public Property PriceSale() As String
        Get
            If IsNumeric(strPriceSale) = True Then
                Return fnFormatComma(strPriceSale)
            Else
                Return strPriceSale
            End If

        End Get
        Set(ByVal Value As String)
            strPriceSale = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 for non-numeric text.
    ''' </summary>
    Public ReadOnly Property PriceSaleInt() As Integer
        Get
            If IsNumeric(strPriceSale) = True Then
                Return CInt(strPriceSale)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Not derived from the sum, VAT or sale values inside this class.
    ''' </summary>
    Public Property PriceTotal() As String
        Get
            If IsNumeric(strPriceTotal) = True Then
                Return fnFormatComma(strPriceTotal)
            Else
                Return strPriceTotal
            End If

        End Get
        Set(ByVal Value As String)
            strPriceTotal = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 for non-numeric text, so a blank total reads as zero.
    ''' </summary>
    Public ReadOnly Property PriceTotalInt() As Integer
        Get
            If IsNumeric(strPriceTotal) = True Then
                Return CInt(strPriceTotal)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Keeps the outstanding amount as stored text and formats it only when it is numeric.
    ''' </summary>
    Public Property UnCollect() As String
        Get
            If IsNumeric(strUnCollect) = True Then
                Return fnFormatComma(strUnCollect)
            Else
                Return strUnCollect
            End If

        End Get
        Set(ByVal Value As String)
            strUnCollect = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 for non-numeric text.
    ''' </summary>
    Public ReadOnly Property UnCollectInt() As Integer
        Get
            If IsNumeric(strUnCollect) = True Then
                Return CInt(strUnCollect)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Free text that is returned exactly as set.
    ''' </summary>
    Public Property EtcMemo() As String
        Get
            Return strEtcMemo
        End Get
        Set(ByVal Value As String)
            strEtcMemo = Value
        End Set
    End Property


End Class
