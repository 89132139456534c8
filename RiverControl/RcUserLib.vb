Imports System.IO
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Shared formatting, validation, crypto and web helpers. A Module, so its members are reached
''' unqualified wherever RiverControl is imported, and fnFormatPhoneNumber works as an extension.
''' None of them throws: a value that cannot be read gives "0", "", False or Nothing.
''' </summary>
Public Module RcUserLib

#Region "Format"
    ''' <summary>
    ''' "#,##0" for anything IsNumeric accepts (rounded to a whole number), otherwise "0".
    ''' The body is JaldaNor's Common.ReturnMoney(2, ...).
    ''' </summary>
    Public Function fnFormatComma(ByVal Value As Object) As String
        Dim wkmoney As String = If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString)
        Try
            If Not IsNumeric(wkmoney) Then
                Return "0"
            ElseIf Trim(wkmoney) = "" Or wkmoney = "0" Then
                Return "0"
            Else
                Return Format(Val(wkmoney), "#,##0").ToString()
            End If
        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Strips the thousands commas; empty text gives "0" (JaldaNor's Common.ReturnMoney(1, ...)).
    ''' </summary>
    Public Function fnFormatInteger(ByVal Value As String) As String
        Dim Rtval As String
        Try
            Rtval = Value.Replace(",", "")
            If Rtval.Length = 0 Then Rtval = "0"
        Catch ex As Exception
            Rtval = "0"
        End Try
        Return Rtval
    End Function

    ''' <summary>
    ''' A date value (Date, or text or a cell that reads as one) in strFormat; anything else, DBNull
    ''' included, gives "".
    ''' </summary>
    Public Function fnFormatDateTime(ByVal Value As Object, ByVal strFormat As String) As String
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsDate(Value) Then Return ""
        Return CDate(Value).ToString(strFormat)
    End Function

    Public Function fnFormatDate(ByVal Value As Object) As String
        Return fnFormatDateTime(Value, "yyyy-MM-dd")
    End Function

    Public Function fnFormatTime(ByVal Value As Object) As String
        Return fnFormatDateTime(Value, "HH:mm")
    End Function

    ''' <summary>
    ''' The weekday as one Korean letter (일, 월, ... 토).
    ''' </summary>
    Public Function fnFormatWeekday(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsDate(Value) Then Return ""
        Return "일월화수목금토".Substring(CDate(Value).DayOfWeek, 1)
    End Function

    ''' <summary>
    ''' Red for Sunday; blue for Saturday when blnSaturdayTF; black otherwise.
    ''' </summary>
    Public Function fnFormatWeekdayColor(ByVal Value As Object, Optional ByVal blnSaturdayTF As Boolean = True) As Color
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsDate(Value) Then Return Color.Black
        Select Case CDate(Value).DayOfWeek
            Case DayOfWeek.Sunday : Return Color.Red
            Case DayOfWeek.Saturday : Return If(blnSaturdayTF, Color.Blue, Color.Black)
            Case Else : Return Color.Black
        End Select
    End Function

    ''' <summary>
    ''' "yyyy-MM-dd", or "MM-dd" when the year is not kept (0); "" when month or day is missing.
    ''' blnLunarTF marks a lunar-calendar date with "(음)".
    ''' </summary>
    Public Function fnFormatBirthday(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal blnLunarTF As Boolean) As String
        If intMonth < 1 OrElse intDay < 1 Then Return ""
        Dim strDay As String = If(intYear > 0, intYear.ToString("0000") & "-", "") & intMonth.ToString("00") & "-" & intDay.ToString("00")
        Return If(blnLunarTF, strDay & " (음)", strDay)
    End Function

    ''' <summary>
    ''' Korean numbers with hyphens: "01012345678" gives "010-1234-5678", "0212345678" gives
    ''' "02-1234-5678", "15881234" gives "1588-1234". Other text comes back as it was.
    ''' </summary>
    <Extension()>
    Public Function fnFormatPhoneNumber(ByVal strPhone As String) As String
        If strPhone Is Nothing Then Return ""
        Dim s As String = Regex.Replace(strPhone, "[^0-9]", "")
        If s.StartsWith("02") AndAlso (s.Length = 9 OrElse s.Length = 10) Then
            Return s.Substring(0, 2) & "-" & s.Substring(2, s.Length - 6) & "-" & s.Substring(s.Length - 4)
        ElseIf s.StartsWith("050") AndAlso (s.Length = 11 OrElse s.Length = 12) Then
            Return s.Substring(0, 4) & "-" & s.Substring(4, s.Length - 8) & "-" & s.Substring(s.Length - 4)
        ElseIf s.StartsWith("0") AndAlso (s.Length = 10 OrElse s.Length = 11) Then
            Return s.Substring(0, 3) & "-" & s.Substring(3, s.Length - 7) & "-" & s.Substring(s.Length - 4)
        ElseIf s.StartsWith("1") AndAlso s.Length = 8 Then
            Return s.Substring(0, 4) & "-" & s.Substring(4)
        End If
        Return strPhone
    End Function

    ''' <summary>
    ''' Puts strSpace between the characters: "재직증명서" gives "재 직 증 명 서".
    ''' </summary>
    Public Function fnFormatSpaceAdd(ByVal strText As String, ByVal strSpace As String) As String
        If strText Is Nothing Then Return ""
        Return String.Join(strSpace, strText.ToCharArray())
    End Function

    ''' <summary>
    ''' List cells keep line breaks as U+3000 (see RcExcel); this turns them back into new lines.
    ''' </summary>
    Public Function fnFormatEnterRestore(ByVal strText As String) As String
        If strText Is Nothing Then Return ""
        Return strText.Replace(ChrW(&H3000), vbNewLine)
    End Function
#End Region

#Region "Validation"
    Public Function fnValidEmailTF(ByVal strEmail As String) As Boolean
        Return strEmail IsNot Nothing AndAlso Regex.IsMatch(strEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ''' <summary>
    ''' A Korean phone number, hyphens allowed: 0 and an area or mobile prefix with 9 to 11 digits
    ''' in all, or an 8-digit nationwide number (15xx to 19xx).
    ''' </summary>
    Public Function fnValidPhoneNumber(ByVal strPhone As String) As Boolean
        If strPhone Is Nothing Then Return False
        Return Regex.IsMatch(strPhone.Replace("-", ""), "^(0[1-9][0-9]{7,9}|1[5-9][0-9]{6})$")
    End Function

    ''' <summary>
    ''' True when the text holds only letters (Latin or Hangul) and digits.
    ''' </summary>
    Public Function fnValidSpCharTF(ByVal strText As String) As Boolean
        If strText Is Nothing Then Return True
        Return Regex.IsMatch(strText, "^[0-9A-Za-z가-힣]*$")
    End Function

    ''' <summary>
    ''' Checks the business registration number's check digit: 1 when it holds, -99 when the number
    ''' is not ten digits or the digit is wrong. Whether the business is open (-1 closed, -2
    ''' unregistered, 2 simplified taxpayer) needs the tax office's lookup, which this does not reach.
    ''' </summary>
    Public Function fnValidCompanyNumber(ByVal strBizNo As String) As Integer
        Dim s As String = If(strBizNo, "").Replace("-", "")
        If Not Regex.IsMatch(s, "^[0-9]{10}$") Then Return -99
        Dim weights As Integer() = {1, 3, 7, 1, 3, 7, 1, 3, 5}
        Dim intSum As Integer = 0
        For i As Integer = 0 To 8
            intSum += Val(s(i)) * weights(i)
        Next
        intSum += (Val(s(8)) * 5) \ 10
        Return If((10 - intSum Mod 10) Mod 10 = Val(s(9)), 1, -99)
    End Function

    ''' <summary>
    ''' -1 when the message service lists the sender number as reported spam
    ''' (CO_SMS..CS_SPAM_NUMBER_CHECK answers -1), otherwise 0.
    ''' </summary>
    Public Function fnValidSpamNumber(ByVal strPhone As String) As Integer
        Try
            Dim objResult As Object = RcDbConn.fnGetExecProcScalarMsg("CO_SMS..CS_SPAM_NUMBER_CHECK",
                                                                      New SqlClient.SqlParameter("@PhoneNumber", strPhone.Replace("-", "")))
            If objResult IsNot Nothing AndAlso IsNumeric(objResult) AndAlso CInt(objResult) = -1 Then Return -1
        Catch ex As Exception
        End Try
        Return 0
    End Function
#End Region

#Region "Crypto"
    ''' <summary>
    ''' AES-128-CBC, PKCS7, key = IV = the first 16 UTF-8 bytes of the key (zero-padded), as the data
    ''' service speaks it (JaldaNor's frmAutoUpdater.fnGetEncryptAES).
    ''' </summary>
    Private Function fnGetRijndael(ByVal key As String) As RijndaelManaged
        Dim RijndaelCipher As New RijndaelManaged
        RijndaelCipher.Mode = CipherMode.CBC
        RijndaelCipher.Padding = PaddingMode.PKCS7
        RijndaelCipher.KeySize = &H80
        RijndaelCipher.BlockSize = &H80
        Dim passwordBytes As Byte() = Encoding.UTF8.GetBytes(key)
        Dim myRijndaelKey(&H10 - 1) As Byte
        Dim myLen As Integer = passwordBytes.Length
        If myLen > myRijndaelKey.Length Then
            myLen = myRijndaelKey.Length
        End If
        Array.Copy(passwordBytes, myRijndaelKey, myLen)
        RijndaelCipher.Key = myRijndaelKey
        RijndaelCipher.IV = myRijndaelKey
        Return RijndaelCipher
    End Function

    ''' <summary>
    ''' Base64 of the AES cipher text.
    ''' </summary>
    Public Function fnGetEncryptAES(ByVal textToEncrypt As String, ByVal key As String) As String
        Dim transform As ICryptoTransform = fnGetRijndael(key).CreateEncryptor()
        Dim plainText As Byte() = Encoding.UTF8.GetBytes(textToEncrypt)
        Return Convert.ToBase64String(transform.TransformFinalBlock(plainText, 0, plainText.Length))
    End Function

    ''' <summary>
    ''' The inverse of fnGetEncryptAES; text that does not decrypt gives "".
    ''' </summary>
    Public Function fnGetDecryptAES(ByVal textToDecrypt As String, ByVal key As String) As String
        Try
            Dim transform As ICryptoTransform = fnGetRijndael(key).CreateDecryptor()
            Dim cipherText As Byte() = Convert.FromBase64String(textToDecrypt)
            Return Encoding.UTF8.GetString(transform.TransformFinalBlock(cipherText, 0, cipherText.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Lower-case hex MD5 of the UTF-8 text.
    ''' </summary>
    Public Function fnGetMD5(ByVal strText As String) As String
        Using md5Hash As MD5 = MD5.Create()
            Dim sb As New StringBuilder
            For Each b As Byte In md5Hash.ComputeHash(Encoding.UTF8.GetBytes(strText))
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString
        End Using
    End Function

    Private rndString As New Random()
    ''' <summary>
    ''' intLength random digits, or digits and capital letters when blnNumberOnlyTF is False.
    ''' </summary>
    Public Function fnGetRandomString(ByVal intLength As Integer, ByVal blnNumberOnlyTF As Boolean) As String
        Dim strChars As String = If(blnNumberOnlyTF, "0123456789", "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ")
        Dim sb As New StringBuilder
        SyncLock rndString
            For i As Integer = 1 To intLength
                sb.Append(strChars(rndString.Next(strChars.Length)))
            Next
        End SyncLock
        Return sb.ToString
    End Function
#End Region

#Region "Web"
    Public Function fnGetUrlEncodeUtf8(ByVal SourceText As String) As String
        Return HttpUtility.UrlEncode(SourceText, Encoding.UTF8)
    End Function

    Public Function fnGetUrlEncodeDefault(ByVal SourceText As String) As String
        Return HttpUtility.UrlEncode(SourceText, Encoding.Default)
    End Function

    ''' <summary>
    ''' Sends strData (POST body, in strEncoding) to strUrl and returns the reply text read in
    ''' strEncoding; "" when the request fails. strContentType "" means a form post.
    ''' </summary>
    Public Function fnHttpWebReq(ByVal strUrl As String, ByVal strData As String, ByVal strMethod As String, ByVal strEncoding As String, ByVal strContentType As String) As String
        Try
            Dim enc As Encoding = Encoding.GetEncoding(strEncoding)
            Dim req As HttpWebRequest = WebRequest.Create(strUrl)
            req.Method = strMethod
            If strMethod.ToUpper = "POST" Then
                req.ContentType = If(strContentType.Length > 0, strContentType, "application/x-www-form-urlencoded")
                Dim data As Byte() = enc.GetBytes(strData)
                req.ContentLength = data.Length
                Using reqStream As Stream = req.GetRequestStream()
                    reqStream.Write(data, 0, data.Length)
                End Using
            End If
            Using res As WebResponse = req.GetResponse(), sr As New StreamReader(res.GetResponseStream(), enc)
                Return sr.ReadToEnd()
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The image at the URL, or Nothing when it cannot be fetched or read.
    ''' </summary>
    Public Function fnGetUrlImage(ByVal strUrl As String) As Image
        Try
            Using wc As New WebClient
                Return Image.FromStream(New MemoryStream(wc.DownloadData(strUrl)))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Sub fnShowWebPage(ByVal strUrl As String)
        Try
            Process.Start(strUrl)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first local address that is not IPv6 link-local, preferring IPv4 (JaldaNor's
    ''' frmAutoUpdater.fnGetIPAddress).
    ''' </summary>
    Public Function fnGetIpAddress() As String
        Dim RET_FN As String = ""

        Try
            Dim host As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)
            If host.AddressList.Length > 0 Then
                For ii As Integer = 0 To host.AddressList.Length - 1
                    If Not host.AddressList(ii).IsIPv6LinkLocal Then
                        RET_FN = host.AddressList(ii).ToString
                        If RET_FN.Split(".").Length > 1 Then
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        Return RET_FN
    End Function

    ''' <summary>
    ''' The host name the address resolves to, "" when it does not resolve.
    ''' </summary>
    Public Function fnGetIpAddressInfo(ByVal strIp As String) As String
        Try
            Return Dns.GetHostEntry(strIp).HostName
        Catch ex As Exception
            Return ""
        End Try
    End Function
#End Region

#Region "Image"
    ''' <summary>
    ''' The image scaled, keeping its proportions, so its longer side is intSize pixels.
    ''' </summary>
    Public Function fnResizeImage(ByVal img As Image, ByVal intSize As Integer) As Image
        Dim sngRate As Single = intSize / Math.Max(img.Width, img.Height)
        Dim bmp As New Bitmap(Math.Max(1, CInt(img.Width * sngRate)), Math.Max(1, CInt(img.Height * sngRate)))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, bmp.Width, bmp.Height)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' The image file scaled as above; the file is not kept open.
    ''' </summary>
    Public Function fnResizeImage(ByVal strFileName As String, ByVal intSize As Integer) As Image
        Using img As Image = Image.FromFile(strFileName)
            Return fnResizeImage(img, intSize)
        End Using
    End Function

    ''' <summary>
    ''' A varbinary cell as an Image: bytes from SqlClient, or the Base64 text the data service's XML
    ''' carries. Nothing for DBNull or unreadable data.
    ''' </summary>
    Public Function fnConvertDBByteToImage(ByVal objValue As Object) As Image
        Try
            Dim bytes As Byte() = If(TypeOf objValue Is Byte(), DirectCast(objValue, Byte()), Convert.FromBase64String(objValue.ToString))
            If bytes.Length = 0 Then Return Nothing
            Return Image.FromStream(New MemoryStream(bytes))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

#Region "System"
    ''' <summary>
    ''' The CLSID of the first registered COM class whose ProgId starts with strName and a dot
    ''' ("KTPCBiz" finds "KTPCBiz.KTPCBizX"), or "" when none is registered.
    ''' </summary>
    Public Function fnOcxTF(ByVal strName As String) As String
        Try
            For Each strKey As String In Microsoft.Win32.Registry.ClassesRoot.GetSubKeyNames()
                If strKey.StartsWith(strName & ".", StringComparison.OrdinalIgnoreCase) Then
                    Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(strKey & "\CLSID")
                        If rk IsNot Nothing AndAlso CStr(rk.GetValue("", "")).Length > 0 Then Return CStr(rk.GetValue(""))
                    End Using
                End If
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function
#End Region

End Module
