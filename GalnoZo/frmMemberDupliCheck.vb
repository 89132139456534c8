''' <summary>
''' A dialog that looks up existing members matching a seed name and mobile number, lists them, and
''' lets the user either pick one or declare that there is no duplicate. The constructor stores the
''' seeds and adds the two extra buttons, and Load fills the list from the stored procedure. Each
''' selection change copies the chosen row's MemberKey into a field. Selecting returns OK only when
''' that key is nonzero, after which the caller reads it through fnGetMemberKey; 중복 아님 returns
''' Cancel.
''' </summary>
Public Class frmMemberDupliCheck

    ''' <summary>
    ''' Zero means no member is selected, and sbMemberSelect refuses to close with OK while it stays
    ''' zero.
    ''' </summary>
    Private intMemberKey As Integer = 0

    Private strSeedName As String = ""
    Private strSeedMobile As String = ""

    ''' <summary>
    ''' The designer holds no select / not-duplicate buttons, so they are made here beside 창 닫기.
    ''' </summary>
    Private WithEvents btnMemberSelect As New RiverControl.RiverButton With {.Text = "회원 선택", .Name = "btnMemberSelect"}
    Private WithEvents btnNoDuplicate As New RiverControl.RiverButton With {.Text = "중복 아님", .Name = "btnNoDuplicate"}

    Public Sub New(InSeedName As String, InSeedMobile As String)
        InitializeComponent()

        strSeedName = InSeedName
        strSeedMobile = InSeedMobile

        ' Each added button copies btnCancel's style, colour, size and anchor, so it matches and
        ' moves with it when the form resizes.
        For Each btn As RiverControl.RiverButton In {btnMemberSelect, btnNoDuplicate}
            btn.SetButtonStyle = btnCancel.SetButtonStyle
            btn.ForeColor = btnCancel.ForeColor
            btn.Size = btnCancel.Size
            btn.Anchor = btnCancel.Anchor
            Me.Controls.Add(btn)
        Next
        ' The buttons sit 192 and 96 pixels left of btnCancel on the same row, so 회원 선택, 중복 아님 and
        ' 창 닫기 appear in that order.
        btnMemberSelect.Location = New Point(btnCancel.Left - 192, btnCancel.Top)
        btnNoDuplicate.Location = New Point(btnCancel.Left - 96, btnCancel.Top)

    End Sub

    Public Function fnGetMemberKey() As Integer
        Return intMemberKey
    End Function

    Private Sub frmMemberDupliCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call UpdateList_Member()
    End Sub
    Private Sub UpdateList_Member()

        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DUPLICATE",
                      New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                      New SqlClient.SqlParameter("@MemberName", strSeedName),
                      New SqlClient.SqlParameter("@MemberMobile", strSeedMobile))

            lvMember.BeginUpdate()
            lvMember.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The image index is 10 when Gender is 1, 9 when it is 0, and 0 for any other
                    ' value.
                    With lvMember.Items.Add("", IIf(dr.Item("Gender") = 1, 10, IIf(dr.Item("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        ' The whole DataRow is kept in the Tag so the selection handler can read
                        ' MemberKey without another query.
                        .Tag = New RiverControl.RcCode("", dr)
                        .Text = dr.Item("MemberNo").ToString
                        .SubItems.Add(dr.Item("MemberName").ToString)
                        .SubItems.Add(dr.Item("NickName").ToString)
                        ' A GroupBackColor of 0 means the group cell keeps the default colour;
                        ' otherwise the stored integer is used as an ARGB value.
                        If CInt(dr.Item("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr.Item("GroupName").ToString).BackColor = Color.FromArgb(dr.Item("GroupBackColor"))
                        Else
                            .SubItems.Add(dr.Item("GroupName").ToString)
                        End If
                        .SubItems.Add(FUNC_MEMBER.fnGetMemberStatus(dr.Item("MemberStatus").ToString))
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr.Item("Mobile").ToString))
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(dr.Item("RegDate")))
                    End With
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMember.EndUpdate()
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub btnMemberSelect_Click(sender As Object, e As EventArgs) Handles btnMemberSelect.Click
        Call sbMemberSelect()
    End Sub
    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick

        Call sbMemberSelect()

    End Sub
    Private Sub sbMemberSelect()

        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("중복되는 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Assigning DialogResult closes the modal dialog, and the caller then reads the key.
        Me.DialogResult = DialogResult.OK

    End Sub
    Private Sub btnNoDuplicate_Click(sender As Object, e As EventArgs) Handles btnNoDuplicate.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged

        ' Clearing the selection resets the key, so a stale choice cannot be returned.
        If lvMember.SelectedItems.Count = 0 Then intMemberKey = 0 : Exit Sub

        Try
            intMemberKey = RiverControl.RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberKey")
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

End Class
