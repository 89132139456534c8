Imports System.Data.SqlClient

''' <summary>
''' Shows one programme notice (CO_CALROFEN..CS_NOTICE_SELECT with @ReadTF, which counts the
''' read) with its link, and on closing keeps its key in My.Settings.LAST_READ_NOTICE_KEY when it
''' is newer than the one kept, so RcNotice.fnViewNotice asks only for later notices.
''' </summary>
Public Class frmNotice
    Inherits frmRcDialog

    Public Property intProjectKey As Integer = 0
    Public Property intUserKey As Integer = 0

    Private intNoticeKey As Integer
    Private lblTitle As Label
    Private txtContents As TextBox
    Private btnLink As RiverButton
    ''' <summary>
    ''' The link handler reads this field when clicked, so the value filled in by Load is the one
    ''' opened.
    ''' </summary>
    Private strLinkUrl As String = ""

    Public Sub New(intKey As Integer, iconProgram As Icon)
        intNoticeKey = intKey
        sbSetForm("공지사항", iconProgram, 520, 420)
        lblTitle = fnAddLabel("", 12, 12, 496, 24, True)
        txtContents = fnAddTextView("", 12, 42, 496, 328)
        btnLink = fnAddButton("", 12, 380, 240)
        btnLink.Visible = False
        AddHandler btnLink.Click, Sub() RcUserLib.fnShowWebPage(strLinkUrl)
        AcceptButton = fnAddButton("닫기", 418, 380, 90, DialogResult.OK)
        ' Enter and Esc both close with OK.
        CancelButton = AcceptButton
    End Sub

    Private Sub frmNotice_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' @ReadTF True makes the call also count this read.
            Dim dt As DataTable = RcDbConn.fnGetExecProcSelectZensatec("CO_CALROFEN..CS_NOTICE_SELECT",
                                                                         New SqlParameter("@ReadTF", True),
                                                                         New SqlParameter("@NoticeKey", intNoticeKey))
            ' With no rows the title and text stay empty and the link button stays hidden; with
            ' several rows the last one's values remain.
            For Each dr As DataRow In dt.Rows
                lblTitle.Text = dr("NoticeTitle").ToString
                ' CRLF is first folded to LF and then every LF becomes CRLF, so mixed endings end
                ' up uniform without doubling: "a\r\nb\nc" becomes "a\r\nb\r\nc".
                txtContents.Text = dr("NoticeContents").ToString.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
                strLinkUrl = dr("LinkUrl").ToString
                If strLinkUrl.Length > 0 Then
                    ' An empty LinkTitle falls back to the default caption.
                    btnLink.Text = If(dr("LinkTitle").ToString.Length > 0, dr("LinkTitle").ToString, "자세히 보기")
                    btnLink.Visible = True
                End If
            Next
        Catch ex As Exception
            ' A failure is reported and the form still opens, blank.
            RcReport.fnErrorReportMyself("frmNotice:Load", ex, intNoticeKey.ToString)
        End Try
    End Sub

    Private Sub frmNotice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The setting only moves forward: closing an older notice leaves a higher stored key
            ' alone. It runs even when Load failed.
            If intNoticeKey > My.Settings.LAST_READ_NOTICE_KEY Then
                My.Settings.LAST_READ_NOTICE_KEY = intNoticeKey
                My.Settings.Save()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
