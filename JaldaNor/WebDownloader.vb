Imports System.Threading
Public Class WebDownloader
    Private Const BUFFERSIZE As Integer = 1024
    Private Const OFFSET As Integer = 0

    Private intReadByte As Integer = 0
    Private intFileSize As Integer = 0
    ''' <summary>
    ''' Unlike the two counters above, this one is never reset, so across calls it accumulates the
    ''' block count of every download.
    ''' </summary>
    Private intAllFileSize As Integer = 0

    Public Event DataReceived(ByVal ByteLen As Integer)

    Public Function fnDownLoad(DownFilePath As String, DownFileName As String) As Integer
        Dim fs As IO.FileStream = Nothing
        Dim Buffer() As Byte = New Byte(BUFFERSIZE) {}

        Dim wReq As Net.WebResponse = Nothing
        Dim wStream As IO.Stream = Nothing
        Dim iReadByte As Integer = 0

        Try
            Dim strUpdateDir As String = IO.Path.GetFullPath(Application.StartupPath & "\Update\")
            Dim strSavePath As String = IO.Path.GetFullPath(Application.StartupPath & "\Update\" & DownFileName)

            ' The full save path must sit under the Update folder and be longer than it. A name
            ' like "..\x.exe" resolves outside the folder and an empty name resolves to the folder
            ' itself, so both throw before any request is made.
            If Not strSavePath.StartsWith(strUpdateDir, StringComparison.OrdinalIgnoreCase) OrElse strSavePath.Length = strUpdateDir.Length Then
                Throw New IO.IOException("Invalid download file name: " & DownFileName)
            End If

            wReq = Net.WebRequest.Create(DownFilePath & DownFileName).GetResponse()        '다운로드 URL
            wStream = wReq.GetResponseStream()

            fs = New IO.FileStream(strSavePath, IO.FileMode.Create)      '저장 위치 , 옵션

            intFileSize = 0
            intReadByte = 0

            Do
                iReadByte = wStream.Read(Buffer, 0, BUFFERSIZE)

                fs.Write(Buffer, 0, iReadByte)
                Dim intPrevSize As Integer = intFileSize
                intReadByte += iReadByte
                ' Progress is counted in whole 1 KB blocks, rounded up: 2500 bytes gives
                ' Ceiling(2.44) = 3.
                intFileSize = CInt(Math.Ceiling(intReadByte / BUFFERSIZE))
                intAllFileSize += intFileSize - intPrevSize

                ' Listeners get the number of blocks this read added. That can be 0 when a read
                ' stays inside a block already counted, and it is always 0 on the final empty
                ' read.
                RaiseEvent DataReceived(intFileSize - intPrevSize)
                ' Pumping messages here lets DataReceived handlers repaint while the download
                ' blocks the caller's thread.
                Application.DoEvents()
            Loop While iReadByte <> 0
            ' A connection dropped part way can end the stream early without an exception.
            If wReq.ContentLength >= 0 AndAlso intReadByte <> wReq.ContentLength Then Throw New IO.IOException("Incomplete download: " & DownFileName)

            fs.Close()
            wStream.Close()
            wReq.Close()
            Thread.Sleep(50)

        Catch ex As Exception
            ' Errors are reported here and not rethrown, so the caller sees no exception.
            fnErrorReport("WebDownloader::fnDownLoad", ex)
            ' A download that fails part way leaves no partial file for the caller to apply.
            If fs IsNot Nothing Then fs.Close() : IO.File.Delete(fs.Name)
        Finally
            If fs IsNot Nothing Then fs.Close()
            If wStream IsNot Nothing Then wStream.Close()
            If wReq IsNot Nothing Then wReq.Close()
        End Try
    End Function

    Public Function fnGetFileSize() As Integer
        fnGetFileSize = intFileSize
    End Function

    Public Function fnGetAllFileSize() As Integer
        fnGetAllFileSize = intAllFileSize
    End Function
End Class
