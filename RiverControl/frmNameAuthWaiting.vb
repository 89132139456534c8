Imports System.Data.SqlClient

''' <summary>
''' Opens the identity-verification page in the browser and polls db..proc @UserKey every three
''' seconds until the verification shows, then closes with OK. Plain mode waits for NameAuthTF;
''' strMode "SENDER" waits for the new sender number's row and hands back its SenderKey and
''' ValidCheckTF. With a connection string the procedure runs on it, otherwise on the Csid server
''' (its HTTP path until that server is known).
''' </summary>
Public Class frmNameAuthWaiting
    Inherits frmRcDialog

    Public Property strMode As String = ""
    Public Property intSenderKey As Integer = 0
    Public Property blnValidCheckTF As Boolean = False

    Private strConn, strProc, strAuthUrl As String
    Private intUserKey As Integer
    Private WithEvents tmrCheck As New Timer With {.Interval = 3000}

    Public Sub New(iconProgram As Icon, strDb As String, strProcName As String, intUser As Integer, strUrl As String)
        Me.New(iconProgram, "", strDb, strProcName, intUser, strUrl)
    End Sub

    Public Sub New(iconProgram As Icon, strConnString As String, strDb As String, strProcName As String, intUser As Integer, strUrl As String)
        strConn = strConnString
        strProc = strDb & ".." & strProcName
        intUserKey = intUser
        strAuthUrl = strUrl
        fnSetNotice("본인 인증", iconProgram,
                    "웹 브라우저에서 본인 인증을 진행하여 주세요." & vbCrLf & vbCrLf &
                    "인증이 끝나면 이 창은 저절로 닫힙니다." & vbCrLf &
                    "인증 페이지가 보이지 않으면 [인증 페이지 열기]를 눌러 주세요.",
                    "닫기")
        CType(AcceptButton, Button).DialogResult = DialogResult.Cancel
        AddHandler fnAddButton("인증 페이지 열기", 12, 220, 130).Click, Sub() RcUserLib.fnShowWebPage(strAuthUrl)
    End Sub

    Private Sub frmNameAuthWaiting_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RcUserLib.fnShowWebPage(strAuthUrl)
        tmrCheck.Start()
    End Sub

    Private Sub tmrCheck_Tick(sender As Object, e As EventArgs) Handles tmrCheck.Tick
        tmrCheck.Stop()
        Dim dt As DataTable
        If strConn.Length > 0 Then
            dt = RcDbConn.fnGetExecProcSelect(strConn, strProc, New SqlParameter("@UserKey", intUserKey))
        Else
            dt = RcDbConn.fnGetExecProcSelectCsid(strProc, New SqlParameter("@UserKey", intUserKey))
        End If
        If fnCheckAuth(dt) Then
            DialogResult = DialogResult.OK
        Else
            tmrCheck.Start()
        End If
    End Sub

    ''' <summary>True once the result shows the verification; SENDER mode also keeps the sender row's values.</summary>
    Friend Function fnCheckAuth(dt As DataTable) As Boolean
        For Each dr As DataRow In dt.Rows
            If strMode = "SENDER" Then
                If Val(dr("SenderKey").ToString) > 0 Then
                    intSenderKey = CInt(dr("SenderKey"))
                    blnValidCheckTF = CBool(dr("ValidCheckTF"))
                    Return True
                End If
            ElseIf CBool(dr("NameAuthTF")) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub frmNameAuthWaiting_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tmrCheck.Stop()
    End Sub
End Class
