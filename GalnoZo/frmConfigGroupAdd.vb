''' <summary>
''' Dialog for adding or editing a user group. A group key of zero means a new group; a positive key
''' makes the Load handler fill in the stored name and back color. OK checks the name, then calls
''' one insert procedure for both modes with the key, name and color as an ARGB integer. It then
''' logs the work as an insert or an update and closes with DialogResult OK.
''' </summary>
Public Class frmConfigGroupAdd
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Stays zero (add mode) unless the keyed constructor sets it.
    ''' </summary>
    Private intGroupKey As Integer = 0

    Public Sub New()
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal InGroupKey As Integer)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        intGroupKey = InGroupKey
    End Sub

    Private Sub frmConfigGroupAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A key of zero or below skips loading, so the form opens blank.
        If intGroupKey > 0 Then update_info()
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_GROUP_SELECT", _
                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                            New SqlClient.SqlParameter("@GroupKey", intGroupKey))


            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last one's values win.
                For Each dr As DataRow In dt.Rows
                    txtGroupName.Text = dr("GroupName").ToString
                    ' A stored value of 0 is read as no color, so the button keeps its designer
                    ' color; otherwise the integer is read as ARGB, e.g. -65536 gives opaque red.
                    If CInt(dr("GroupBackColor")) <> 0 Then btnColorPicker.BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub btnColorPicker_Click(sender As Object, e As EventArgs) Handles btnColorPicker.Click
        Try
            ' Seeding the dialog with the current color keeps it unchanged when the user cancels.
            ColorDialog1.Color = btnColorPicker.BackColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then btnColorPicker.BackColor = ColorDialog1.Color

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Only an empty name is rejected; a name of spaces passes.
        If txtGroupName.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("그룹명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtGroupName.Focus()
            Exit Sub
        End If


        Try
            Me.Cursor = Cursors.WaitCursor

            DBCONN.fnGetExecProcScalar(0, "CS_USER_GROUP_INSERT", _
                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                            New SqlClient.SqlParameter("@GroupKey", intGroupKey), _
                            New SqlClient.SqlParameter("@GroupName", txtGroupName.Text), _
                            New SqlClient.SqlParameter("@GroupBackColor", btnColorPicker.BackColor.ToArgb))


            If intGroupKey = 0 Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 회원 그룹 등록", 0)
                FUNC_MSGBOX.ShowMsg("새로운 그룹이 등록되었습니다.", MsgBoxStyle.Information)

            Else
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 회원 그룹 수정", 0)
                FUNC_MSGBOX.ShowMsg("그룹명이 변경되었습니다.", MsgBoxStyle.Information)

            End If

            ' Set only after a successful save, so an error leaves the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub
End Class
