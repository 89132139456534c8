' A popup that lists the logged-in user's message templates, filtered by a search keyword, and
' returns the chosen template's fields to the form that opened it. Loading the form, pressing
' Enter in the search box or clicking Search calls a stored procedure and refills the list view,
' keeping each result row in its item's Tag. Changing the selection copies that row's key, code,
' message and button fields into private fields, which the getter functions expose. Double-click
' or OK closes the form with an OK result, but only when a template code has been captured.
Imports System.Data.SqlClient
Public Class frmKakaoTemplateSelect
    '**********************************************************************************************************************************************************************
    '
    'PROGRAM   : frmKakaoTemplateSelect (알림톡 템플릿 선택 팝업)
    '
    '**********************************************************************************************************************************************************************

    Private Sub frmKakaoTemplateSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UpdateList_Message()
    End Sub

    '선택한 템플릿 키
    Private intTempKey As Integer = 0
    ''' <summary>선택한 템플릿 키</summary>
    Public Function fnGetTempKey() As Integer
        Return intTempKey
    End Function

    '선택한 템플릿 코드
    Private strTempCode As String = ""
    ''' <summary>선택한 템플릿 코드</summary>
    Public Function fnGetTempCode() As String
        Return strTempCode
    End Function

    '선택한 템플릿 메시지 내용
    Private strTempMessage As String = ""
    ''' <summary>선택한 템플릿 메시지 내용</summary>
    Public Function fnGetTempMessage() As String
        Return strTempMessage
    End Function

    '선택한 템플릿 버튼명
    Private strButtonName As String = ""
    ''' <summary>선택한 템플릿 버튼명</summary>
    Public Function fnGetButtonName() As String
        Return strButtonName
    End Function

    '선택한 템플릿 버튼링크
    Private strButtonUrl As String = ""
    ''' <summary>선택한 템플릿 버튼링크</summary>
    Public Function fnGetButtonUrl() As String
        Return strButtonUrl
    End Function

    Private Sub UpdateList_Message()
        Try

            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOTALK_TEMPLATE_SELECT_COM",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtSearchKeyword.Text.Replace("%", "")))

            ' BeginUpdate is paired with EndUpdate in the Finally block, so list drawing resumes
            ' even when the query throws.
            lvMessage.BeginUpdate()
            lvMessage.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The full data row is kept in the Tag, so the selection handler can later
                    ' read columns that the list does not display.
                    Dim lvItemSub As ListViewItem = lvMessage.Items.Add(dr("TempName").ToString, 0)
                    lvItemSub.Tag = New RiverControl.RcCode("", dr)
                    ' The carriage return becomes a space and the line feed is dropped, so each
                    ' preview stays on one line. For example, "A" CR LF "B" is shown as "A B".
                    lvItemSub.SubItems.Add(dr("TempMessage").ToString.Replace(vbCr, " ").Replace(vbLf, ""))
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMessage.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        Call UpdateList_Message()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call UpdateList_Message()
    End Sub

    ''' <summary>
    ''' The panel and buttons are disabled before the check and are not re-enabled here. The caller
    ''' must restore them, and sbMessageSelect does so on both outcomes.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' An empty code means nothing is selected, because the selection handler clears
        ' strTempCode whenever no item is selected.
        If strTempCode.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("알림톡 템플릿을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Sub lvMessage_DoubleClick(sender As Object, e As EventArgs) Handles lvMessage.DoubleClick
        Call sbMessageSelect()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Call sbMessageSelect()
    End Sub

    Private Sub sbMessageSelect()
        If Not fnFormValidCheck() Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Return
        End If

        pnlMain.Enabled = True
        btnOk.Enabled = True
        btnCancel.Enabled = True
        ' When the form is shown modally, setting DialogResult closes it, and the caller can then
        ' read the getter functions.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lvMessage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMessage.SelectedIndexChanged
        ' Clearing every field whenever no item is selected stops a stale template from being
        ' returned.
        If lvMessage.SelectedItems.Count = 0 Then
            intTempKey = 0
            strTempCode = ""
            strTempMessage = ""
            strButtonName = ""
            strButtonUrl = ""

            Return
        End If
        Try
            ' If one of these lookups throws, the fields assigned before it keep their new values,
            ' while the later fields keep the previous selection's values.
            intTempKey = RiverControl.RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("TempKey")
            strTempCode = RiverControl.RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("TempCode")
            strTempMessage = RiverControl.RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("TempMessage")
            strButtonName = RiverControl.RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("ButtonName")
            strButtonUrl = RiverControl.RcCode.fnCtype(lvMessage.SelectedItems(0).Tag).fnCodeRow("ButtonLink")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub txtSearchKeyword_GotFocus(sender As Object, e As EventArgs) Handles txtSearchKeyword.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtSearchKeyword_Leave(sender As Object, e As EventArgs) Handles txtSearchKeyword.Leave
        Me.AcceptButton = btnOk
    End Sub
End Class
