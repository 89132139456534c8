''' <summary>
''' Dialog for adding or editing one workout-wear entry (name, price, deposit) for the logged-in
''' user. The wear key given to the constructor is the only state: when positive, Load fills the
''' fields through CS_USER_WEAR_SELECT. When zero, the form starts empty. OK sends the same key with
''' the entered values to CS_USER_WEAR_INSERT, which both inserts and updates, then logs the change
''' and closes the dialog.
''' </summary>
Public Class frmConfigWearAdd

	''' <summary>
	''' Zero marks a new entry and stays zero when the parameterless constructor is used.
	''' </summary>
	Dim intLockerKey As Integer = 0

	Public Sub New()

		' 디자이너에서 이 호출이 필요합니다.
		InitializeComponent()

		' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

	End Sub

	''' <summary>
	''' 운동복 수정 설정
	''' </summary>
	''' <param name="InLockerKey"></param>
	Public Sub New(ByVal InLockerKey As Integer)
		' 디자이너에서 이 호출이 필요합니다.
		InitializeComponent()

		' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
		intLockerKey = InLockerKey
	End Sub

	Private Sub frmConfigWearAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		If intLockerKey > 0 Then
			update_info()
		End If

	End Sub

	''' <summary>
	''' 운동복 정보 갱신
	''' </summary>
	Private Sub update_info()

		Try

			Me.Cursor = Cursors.WaitCursor

			dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_WEAR_SELECT",
						New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
						New SqlClient.SqlParameter("@WearKey", intLockerKey))

			If dt.Rows.Count > 0 Then

				' If several rows come back, the last row's values remain in the boxes.
				For Each dr As DataRow In dt.Rows
					txtWearName.Text = dr("WearName").ToString()
					txtWearPrice.SetMoneyValue = CStr(CInt(dr("WearPrice")))
					txtWearDeposit.SetMoneyValue = CStr(CInt(dr("WearDeposit")))
				Next

			End If

		Catch ex As Exception
			FUNC_COMMON.fnErrorReport(Me.Text, ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Sub

	Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

		''운동복 이름
		If txtWearName.Text.Length = 0 Then
			FUNC_MSGBOX.ShowMsg("운동복 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
			txtWearName.Focus()
			Return
		End If

		Try

			Me.Cursor = Cursors.WaitCursor

			''운동복 정보 등록, 수정
			Dim intExecResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_WEAR_INSERT",
				   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
				   New SqlClient.SqlParameter("@WearKey", intLockerKey),
				   New SqlClient.SqlParameter("@WearName", txtWearName.Text),
					New SqlClient.SqlParameter("@WearPrice", txtWearPrice.GetMoneyValue),
					  New SqlClient.SqlParameter("@WearDeposit", txtWearDeposit.GetMoneyValue)))

			' A positive result means saved and -1 means a duplicate name; any other value leaves
			' the dialog open with no message.
			If intExecResult > 0 Then

				If intLockerKey = 0 Then
					FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "[설정] 운동복 등록(" & txtWearName.Text & ")", 0)
					FUNC_MSGBOX.ShowMsg("새로운 운동복이 등록되었습니다.", MsgBoxStyle.Information)
				Else
					FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 운동복 수정(" & txtWearName.Text & ")", 0)
					FUNC_MSGBOX.ShowMsg("운동복 설정이 변경되었습니다.", MsgBoxStyle.Information)
				End If

				' With ShowDialog, setting this closes the form and tells the caller to refresh.
				Me.DialogResult = DialogResult.OK

			ElseIf intExecResult = -1 Then
				FUNC_MSGBOX.ShowMsg("이미 등록된 운동복 이름입니다.", MsgBoxStyle.Exclamation)
			End If

		Catch ex As Exception
			FUNC_COMMON.fnErrorReport(Me.Text, ex)
		Finally
			' Runs after errors too, so the wait cursor never sticks.
			Me.Cursor = Cursors.Default
		End Try

	End Sub
End Class
