Imports System.IO
Imports System.Net


Public Class WebDownloader
    Const BUFFERSIZE As Integer = 1024  'Define Buffer size to 1024 B
    Const OFFSET As Integer = 0         'Define file offset to 0

    Dim intReadByte As Integer = 0      'Real read size
    Dim intFileSize As Integer = 0      'File length
    Dim intAllFileSize As Integer = 0

    Event DataReceived(ByVal ByteLen As Integer) 'Declared Event (Return Data Length)

    Public Function fnDownLoad(ByVal DownFilePath As String, ByVal DownFileName As String) As Integer

        Dim DestFileStream As FileStream = Nothing                      'Local FileStream
        Dim DataResp As WebResponse = Nothing                           'Response
        Dim PutStream As Stream = Nothing                               'Remote FileStream
        Dim DataBuffer(BUFFERSIZE) As Byte                              'Data Buffer
        Dim requestSize As Integer = 0                                  'Real read size

        Try
            ' DownFilePath must end with a separator, because the name is appended directly.
            Dim DataRq As WebRequest = WebRequest.Create(DownFilePath & DownFileName)   'Download file URL
            DataResp = DataRq.GetResponse()                                             'Create response
            PutStream = DataResp.GetResponseStream                                      'Remote FileStream

            ' FileMode.Create overwrites any existing file. The KB folder must already exist, or
            ' the exception goes to the error report.
            DestFileStream = New FileStream(Application.StartupPath + "\KB\" + DownFileName, FileMode.Create)   'Create local file
            intFileSize = 0
            intReadByte = 0

            Do

                requestSize = PutStream.Read(DataBuffer, OFFSET, BUFFERSIZE)            'Read Real bytes to Data Buffer
                DestFileStream.Write(DataBuffer, OFFSET, requestSize)                   'Save content to file
                ' Sizes are the bytes read so far in whole KB, rounded up, so a short read adds
                ' nothing until the bytes fill the next KB.
                Dim intPrevSize As Integer = intFileSize
                intReadByte += requestSize
                intFileSize = Math.Ceiling(intReadByte / 1024)                          'Calculate save size
                ' Never reset, so this total grows across every call.
                intAllFileSize += intFileSize - intPrevSize
                RaiseEvent DataReceived(intFileSize - intPrevSize)                      'Raised Event
                ' Lets the form repaint while the download runs on the UI thread.
                Application.DoEvents()                                                  'Process pending messages
            Loop While requestSize <> 0                                                 'No Read bytes (File End)
            ' A connection dropped part way can end the stream early without an exception.
            If DataResp.ContentLength >= 0 AndAlso intReadByte <> DataResp.ContentLength Then Throw New IOException("Incomplete download: " & DownFileName)

            DestFileStream.Close()
            PutStream.Close()
            DataResp.Close()
            Threading.Thread.Sleep(50)
        Catch ex As Exception
            If DestFileStream IsNot Nothing Then DestFileStream.Close()
            ' A download that fails part way leaves no partial file for the caller to run.
            If DestFileStream IsNot Nothing Then File.Delete(DestFileStream.Name)
            If PutStream IsNot Nothing Then PutStream.Close()
            If DataResp IsNot Nothing Then DataResp.Close()
            RcReport.fnErrorReportMyself("WebDownloader:fnDownLoad", ex, "")
        End Try
    End Function
    Public Function fnGetFileSize() As Integer
        Return intFileSize
    End Function
    Public Function fnGetAllFileSize() As Integer
        Return intAllFileSize
    End Function
End Class
