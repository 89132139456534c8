''' <summary>
''' Assigns a locker to a member chosen through a search dialog. The constructor stores the locker
''' key and number, and Load shows the number. Load then calls update_info, which fills the name,
''' price and deposit from CS_USER_LOCKER_SELECT. btnMemberSearch sets the member key, and btnOk
''' refuses to continue until it is set. btnOk then sends the locker and member to
''' CS_MEMBER_LOCKER_INSERT and acts on the returned key.
''' </summary>
Public Class frmLockerAddForMemberSelect
    Private intLockerKey As Integer = 0
    Private intLockerNumber As Integer = 0
    ''' <summary>
    ''' Stays 0 until a member is picked in the search dialog, and btnOk treats 0 as no selection.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Public Sub New(LockerKey As Integer, LockerNumber As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intLockerKey = LockerKey
        intLockerNumber = LockerNumber
    End Sub

    Private Sub frmLockerAddForMemberSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Integer is converted implicitly to text when assigned.
        txtLockerNumber.Text = intLockerNumber

        update_info()
    End Sub

    Private Sub update_info()
        Try
            Cursor = Cursors.WaitCursor

            ' dt is declared outside this class, so each call replaces its shared contents.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOCKER_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LockerKey", intLockerKey))

            ' If several rows come back, the loop leaves the last row's values in the boxes. If
            ' none come back, the boxes keep what they held.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtLockerName.Text = dr("LockerName").ToString()
                    ' CInt throws on a null column, and the Catch below reports it.
                    txtLockerPrice.SetMoneyValue = CInt(dr("LockerPrice"))
                    txtLockerDeposit.SetMoneyValue = CInt(dr("LockerDeposit"))
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMemberSearch_Click(sender As Object, e As EventArgs) Handles btnMemberSearch.Click
        Try
            Dim frmPopup As New frmMemberSearch("")
            ' The key and name are taken only on OK, so cancelling keeps any earlier selection.
            If frmPopup.ShowDialog() = DialogResult.OK Then
                intMemberKey = frmPopup.fnGetMemberKey
                txtMemberName.Text = frmPopup.fnGetMemberName
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If intMemberKey = 0 Then
            ShowMsg("대상 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Try
                Cursor = Cursors.WaitCursor

                ' Input parameter : @UserKey, @MemberLockerKey, @MemberKey, @LockerKey, @LockerNumber, @StartDate, @EndDate, @LockerPrice, @LockerDeposit, @LockerPassword, @UseTF
                Dim intMemberLockerKey As Integer = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_LOCKER_INSERT",
                                                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                New SqlClient.SqlParameter("@MemberLockerKey", 0),
                                                New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                New SqlClient.SqlParameter("@LockerKey", intLockerKey),
                                                New SqlClient.SqlParameter("@LockerNumber", intLockerNumber),
                                                New SqlClient.SqlParameter("@StartDate", Now),
                                                New SqlClient.SqlParameter("@EndDate", Now),
                                                New SqlClient.SqlParameter("@LockerPrice", txtLockerPrice.GetMoneyValue),
                                                New SqlClient.SqlParameter("@LockerDeposit", txtLockerDeposit.GetMoneyValue),
                                                New SqlClient.SqlParameter("@LockerPassword", txtLockerPassword.Text),
                                                New SqlClient.SqlParameter("@UseTF", True))
                If intMemberLockerKey > 0 Then
                    ' Logs a work entry for the member before telling the user it succeeded.
                    fnAddWorking(WORK_UPDATE, "사물함 변경", intMemberKey)

                    ShowMsg("사물함 등록이 완료되었습니다.", MsgBoxStyle.Information)
                    ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                    Me.DialogResult = DialogResult.OK
                ElseIf intMemberLockerKey = -1 Then
                    ShowMsg("사용중인 사물함입니다.", MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            Finally
                ' Runs even when the insert throws, so the wait cursor never stays on.
                Cursor = Cursors.Default
            End Try
        End If
    End Sub
End Class
