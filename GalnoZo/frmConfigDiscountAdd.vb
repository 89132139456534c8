' A dialog that creates a discount program for the logged-in user or edits an existing one. A
' positive key passed to the constructor makes Load fetch that discount's name, type and amount
' into the controls; otherwise the form opens empty. On OK the input is validated and a single
' insert procedure is called with the current key, so key 0 creates and a nonzero key updates. A
' positive return logs the work and closes the dialog; -1 reports a duplicate name.
Imports System.Data.SqlClient

Public Class frmConfigDiscountAdd
    Private intDiscountKey As Integer = 0
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal InDiscountKey As Integer)
        InitializeComponent()
        Me.intDiscountKey = InDiscountKey
    End Sub
    Private Sub frmConfigDiscountAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        If intDiscountKey > 0 Then
            update_info()
        End If
    End Sub
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The query is filtered by both the logged-in user and the discount key.
            dt = DBCONN.fnGetExecProcSelect(0,
                                            "CS_USER_DISCOUNT_SELECT",
                                             New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                             New SqlClient.SqlParameter("@DiscountKey", intDiscountKey)
                                            )
            If dt.Rows.Count > 0 Then
                ' If several rows come back, each one overwrites the controls, so the last row
                ' wins.
                For Each dr As DataRow In dt.Rows
                    txtDiscountName.Text = dr("DiscountName").ToString
                    ' Checked means a fixed amount and unchecked a percentage; changing it raises
                    ' CheckedChanged, which updates the unit label.
                    rsDiscountType.Checked = CBool(dr("DiscountType"))
                    txtDiscountPrice.SetMoneyValue = CInt(dr("DiscountPrice"))
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtDiscountName.Text.Length = 0 Then
            ShowMsg("할인 구분을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtDiscountName.Focus()
            Return
        End If
        ' A zero amount is rejected for both discount types before the range check.
        If txtDiscountPrice.GetMoneyValue = 0 Then
            ShowMsg("할인 금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtDiscountPrice.Focus()
            Return
        End If
        If rsDiscountType.Checked = False Then
            ' A percentage must lie from 1 to 100, so 150 is rejected while 100 passes.
            If txtDiscountPrice.GetMoneyValue < 1 Or txtDiscountPrice.GetMoneyValue > 100 Then
                ShowMsg("비율 할인시 1~100까지의 숫자를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                txtDiscountPrice.Focus()
                Return
            End If
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim intReturnValue As Integer = DBCONN.fnGetExecProcScalar(0,
                                          "CS_USER_DISCOUNT_INSERT",
                                          New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                          New SqlClient.SqlParameter("@DiscountKey", intDiscountKey),
                                          New SqlClient.SqlParameter("@DiscountName", txtDiscountName.Text),
                                          New SqlClient.SqlParameter("@DiscountType", rsDiscountType.Checked),
                                          New SqlClient.SqlParameter("@DiscountPrice", txtDiscountPrice.GetMoneyValue)
                                          )
            ' Return values other than a positive number or -1 leave the dialog open with no
            ' message.
            If intReturnValue > 0 Then
                If intDiscountKey = 0 Then
                    fnAddWorking(WORK_INSERT, "[설정] 할인 프포그램 등록(" & txtDiscountName.Text & ")", 0)
                    ShowMsg("새로운 할인 프로그램이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    fnAddWorking(WORK_UPDATE, "[설정] 할인 프로그램 수정(" & txtDiscountName.Text & ")", 0)
                    ShowMsg("할인 프로그램이 변경되었습니다.", MsgBoxStyle.Information)
                End If
                ' When the form is shown modally, setting DialogResult closes it and returns OK to
                ' the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            ElseIf intReturnValue = -1 Then
                ShowMsg("이미 등록된 할인 구분입니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The label shows won for a fixed amount and percent otherwise.
    ''' </summary>
    Private Sub rsDiscountType_CheckedChanged() Handles rsDiscountType.CheckedChanged
        If rsDiscountType.Checked = True Then
            lblDiscountUnit.Text = "(원)"
        Else
            lblDiscountUnit.Text = "(%)"
        End If
    End Sub
End Class
