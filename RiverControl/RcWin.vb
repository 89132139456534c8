Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Windows (user32) helpers. Where user32 is missing the calls throw, and the caller catches.
''' </summary>
Public NotInheritable Class RcWin

    <DllImport("user32.dll")>
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function GetWindowText(hWnd As IntPtr, lpString As StringBuilder, nMaxCount As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
    Private Shared Function GetWindowThreadProcessId(hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    ''' <summary>
    ''' The foreground window's title followed by " - " and the name of the process that owns it,
    ''' so a caller can tell its own windows (any of its forms) from another program's.
    ''' </summary>
    Public Shared Function GetForgroundWindowTitle() As String
        Dim hWnd As IntPtr = GetForegroundWindow()
        Dim sbTitle As New StringBuilder(256)
        Dim intProcessId As Integer = 0
        GetWindowText(hWnd, sbTitle, sbTitle.Capacity)
        GetWindowThreadProcessId(hWnd, intProcessId)
        Dim strProcess As String = ""
        Try
            If intProcessId > 0 Then strProcess = Process.GetProcessById(intProcessId).ProcessName
        Catch ex As Exception
        End Try
        Return sbTitle.ToString & " - " & strProcess
    End Function
End Class
