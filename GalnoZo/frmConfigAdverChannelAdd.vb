''' <summary>
''' Dialog that adds or renames one AdverChannel entry for the logged-in user. The key given to the
''' constructor sets the mode: zero means a new entry, and a positive key makes Load copy the stored
''' name into the text box. OK sends the key and text to one insert procedure that serves both
''' cases. Its scalar result decides whether the work is logged and the dialog closes with OK, or
''' whether a duplicate-name warning is shown.
''' </summary>
Public Class frmConfigAdverChannelAdd

    ''' <summary>
    ''' Zero marks add mode; the parameterless constructor leaves it at zero, so Load skips the
    ''' lookup.
    ''' </summary>
    Dim intAdverChannelKey As Integer = 0

    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal AdverChannelKey As Integer)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intAdverChannelKey = AdverChannelKey
    End Sub

    Private Sub frmConfigAdverChannelAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only a positive key is looked up; a negative key skips the lookup, but on save it still
        ' counts as an edit because it is not zero.
        If intAdverChannelKey > 0 Then
            update_info()
        End If
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ADVERCHANNEL_SELECT",
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@AdverChannelKey", intAdverChannelKey)
            )
            ' If several rows come back, the loop leaves the last row's name in the box; with no
            ' rows the box stays empty.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txtAdverChannel.Text = row("AdverChannel").ToString
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only an empty box is rejected; text made only of spaces passes through.
        If txtAdverChannel.Text.Length = 0 Then
            ShowMsg("구분을 입력하여 주세요.", vbExclamation)
            txtAdverChannel.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The same procedure handles add and edit, telling them apart by whether the key is
            ' zero.
            Dim iResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_ADVERCHANNEL_INSERT",
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@AdverChannelKey", intAdverChannelKey),
                New SqlClient.SqlParameter("@AdverChannel", txtAdverChannel.Text)
            )
            ' Positive means saved and -1 means the name already exists; any other value, such as
            ' 0, shows nothing and leaves the dialog open.
            If iResult > 0 Then
                If intAdverChannelKey = 0 Then
                    fnAddWorking(WORK_INSERT, "[설정] 유입 경로 등록(" & txtAdverChannel.Text & ")", 0)
                    ShowMsg("유입 경로가 등록되었습니다.", vbInformation)
                Else
                    fnAddWorking(WORK_UPDATE, "[설정] 유입 경로 수정(" & txtAdverChannel.Text & ")", 0)
                    ShowMsg("유입 경로가 변경되었습니다.", vbInformation)
                End If
                ' Setting DialogResult closes a modally shown dialog and tells the caller the save
                ' succeeded.
                Me.DialogResult = DialogResult.OK
            ElseIf iResult = -1 Then
                ShowMsg("이미 등록된 구분명입니다.", vbExclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
