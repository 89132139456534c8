Imports RiverControl.RcUserLib

''' <summary>
''' One Kakao alimtalk message, the twin of frmSmsDetail: the monthly table is chosen by yyyyMM.
''' </summary>
Public Class frmTalkDetail
    ''' <summary>
    ''' The message index and its send date together identify the row, and both are passed to the
    ''' procedure.
    ''' </summary>
    Dim intTalkIdx As Integer = 0
    Dim strSendDate As String = ""

    Public Sub New(ByVal inTalkIdx As Integer, ByVal inSendDate As String)
        InitializeComponent()
        intTalkIdx = inTalkIdx
        strSendDate = inSendDate
    End Sub

    Private Sub frmTalkDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            ' Uses connection index 2 and a procedure named with its database, keyed by program
            ' code, user, message index and send date.
            dt = fnGetExecProcSelect(2, "CO_SMS..SP_TALK_SEL",
                                     New SqlClient.SqlParameter("@ProgramCode", "GalnoZo"),
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@TalkIdx", intTalkIdx),
                                     New SqlClient.SqlParameter("@SendDate", strSendDate))
            For Each row As DataRow In dt.Rows
                txtMsgType.Text = row("MsgType").ToString
                txtPhone.Text = fnFormatPhoneNumber(row("Phone").ToString)
                txtSender.Text = fnFormatPhoneNumber(row("Sender").ToString)
                ' A bare LF becomes CRLF, and the CR+CRLF made from an existing CRLF is folded
                ' back to a single CRLF.
                txtMessage.Text = row("Message").ToString.Replace(ControlChars.Lf, ControlChars.CrLf).Replace(ControlChars.Cr & ControlChars.CrLf, ControlChars.CrLf)
                txtResult.Text = row("TalkStatus").ToString
                txtSendDate.Text = row("SendDate").ToString
                ' Only the first row is shown. With no rows, every field keeps its designer text.
                Exit For
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' The cursor is restored whether or not the query threw.
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
