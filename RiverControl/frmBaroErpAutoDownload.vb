''' <summary>
''' Downloads the BaroERP tool into StartupPath\KB through RiverControl's WebDownloader as soon
''' as it is shown, counting the kilobytes received. OK once KB\BaroERP.exe exists, otherwise a
''' message and Cancel.
''' </summary>
Public Class frmBaroErpAutoDownload
    Inherits frmRcDialog

    Private Const DOWNLOAD_URL As String = "https://download.vendor.example/KB/"
    Private Const DOWNLOAD_FILE As String = "BaroERP.exe"

    Private WithEvents objDownloader As New WebDownloader
    Private lblStatus As Label
    Private intReceived As Integer = 0

    Public Sub New()
        sbSetForm("BaroERP 설치", Nothing, 320, 70)
        ' Without a control box the user cannot close the form while the download holds it.
        ControlBox = False
        fnAddLabel("BaroERP 프로그램을 내려받고 있습니다.", 12, 12, 296, 20)
        lblStatus = fnAddLabel("0 KB", 12, 38, 296, 20)
    End Sub

    Private Sub objDownloader_DataReceived(ByteLen As Integer) Handles objDownloader.DataReceived
        ' Each event carries only the kilobytes added since the last one, so the sum here is the
        ' total so far.
        intReceived += ByteLen
        lblStatus.Text = RcUserLib.fnFormatComma(intReceived) & " KB"
    End Sub

    Private Sub frmBaroErpAutoDownload_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim strFile As String = Application.StartupPath & "\KB\" & DOWNLOAD_FILE
        Try
            ' WebDownloader writes into the KB folder without creating it, and Refresh paints the
            ' form before the download holds the UI thread.
            IO.Directory.CreateDirectory(Application.StartupPath & "\KB")
            Refresh()
            objDownloader.fnDownLoad(DOWNLOAD_URL, DOWNLOAD_FILE)
        Catch ex As Exception
            RcReport.fnErrorReportMyself("frmBaroErpAutoDownload", ex, "")
        End Try
        ' fnDownLoad reports its own errors and deletes a partial file, so a file left at strFile
        ' counts as success; setting DialogResult ends the dialog.
        If IO.File.Exists(strFile) Then
            DialogResult = DialogResult.OK
        Else
            MsgBox("BaroERP 프로그램을 내려받지 못했습니다. 잠시 후 다시 시도하여 주세요.", MsgBoxStyle.Exclamation)
            DialogResult = DialogResult.Cancel
        End If
    End Sub
End Class
