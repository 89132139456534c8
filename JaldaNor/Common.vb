Imports System.Web
Module Common
    ''' <summary>
    ''' The overloads chain down to the four-string version, filling a missing sender or memo with
    ''' empty strings and splitting the exception into its message and stack trace.
    ''' </summary>
    Public Sub fnErrorReport(ex As Exception)
        fnErrorReport("", ex)
    End Sub
    Public Sub fnErrorReport(strSender As String, ex As Exception)
        fnErrorReport(strSender, ex, "")
    End Sub
    Public Sub fnErrorReport(strSender As String, ex As Exception, strEtcMemo As String)
        fnErrorReport(strSender, ex.Message, ex.StackTrace, strEtcMemo)
    End Sub
    Public Sub fnErrorReport(strSender As String, strExMessage As String, strExTrann As String, strEtcMemo As String)
        Dim ErrorFileName As String = ""

        ' The file name uses the yyyyMMdd format, so all reports from one day append to the same
        ' file. The path is relative, so it resolves against the current working directory.
        ErrorFileName = "Error_" & Now.ToString("yyyyMMdd") & ".txt"

        Try
            ' Opening with True appends, keeping earlier entries. Any failure while writing is
            ' swallowed, so reporting an error never throws back to the caller.
            Using sw As New IO.StreamWriter(ErrorFileName, True)
                sw.WriteLine("[" & Now.ToString & "]" & strSender & vbTab & strExMessage & vbTab & strExTrann & vbTab & strEtcMemo)
                sw.Close()
            End Using
        Catch ex As Exception
        End Try

    End Sub
    Public Function fnFormatComma(ByVal Value As String) As String
        fnFormatComma = ReturnMoney(2, Value)
    End Function
    Public Function FormatInteger(ByVal Value As String) As String
        FormatInteger = ReturnMoney(1, Value)
    End Function
    Public Function ReturnMoney(ByVal wkstyle As Integer, ByVal wkmoney As String) As String
        Dim Rtval As String = ""

        ' Style 2 adds thousands separators and style 1 strips them; any other style returns an
        ' empty string.
        Select Case wkstyle
            Case 1
                Try
                    ' Only commas are removed and there is no numeric check, so "1,234" becomes
                    ' "1234" and "" becomes "0". A Nothing input throws, which the Catch turns
                    ' into "0".
                    Rtval = wkmoney.Replace(",", "")

                    If Rtval.Length = 0 Then Rtval = "0"
                Catch ex As Exception
                    Rtval = "0"
                End Try
            Case 2
                Try
                    ' Non-numeric, blank or "0" input gives "0". Otherwise Val parses the value
                    ' and the format rounds it to a whole number, so "1234567.6" becomes
                    ' "1,234,568".
                    If Not IsNumeric(wkmoney) Then
                        Rtval = "0"
                    ElseIf Trim(wkmoney) = "" Or wkmoney = "0" Then
                        Rtval = "0"
                    Else
                        Rtval = Format(Val(wkmoney), "#,##0").ToString()
                    End If
                Catch ex As Exception
                    Rtval = "0"
                End Try
        End Select

        Return Rtval
    End Function
End Module
