' A dialog form that adds a new locker group or edits an existing one. A positive key passed to
' the constructor puts it in edit mode, and loading then fills the fields from a select procedure.
' OK checks the name, sends every field to an insert procedure and acts on its scalar result. The
' two number boxes keep the start number below the end number by adjusting each other.
Imports System.Data.SqlClient

Public Class frmConfigLockerAdd
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal InLockerKey As Integer)
        InitializeComponent()
        intLockerKey = InLockerKey
    End Sub

    Private intLockerKey As Integer = 0 '락커 시퀀스넘버

    '로드시...
    Private Sub frmConfigLockerAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        '수정이라면...
        If intLockerKey > 0 Then
            update_info()
        End If
    End Sub

    '정보 업데이트...
    Private Sub update_info()
        Try
            '커서를 변경한다.
            Me.Cursor = Cursors.WaitCursor

            '프로시저에 던져주고.. 결과 값을 받는다.(다중행/다중열)
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_LOCKER_SELECT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LockerKey", intLockerKey))

            '데이터가 있다면..
            If dt.Rows.Count > 0 Then
                ' Every returned row overwrites the fields, so if several rows come back, the last
                ' one wins.
                For Each dr As DataRow In dt.Rows
                    txtLockerName.Text = dr("LockerName").ToString
                    ' CInt fails on a DBNull column, and that error goes to the Catch below.
                    txtLockerPrice.SetMoneyValue = CInt(dr("LockerPrice"))
                    txtLockerDeposit.SetMoneyValue = CInt(dr("LockerDeposit"))
                    ' Setting the start number fires its ValueChanged handler before the end
                    ' number is loaded. For example, with the end box at 0, a start of 10 first
                    ' pushes the end box to 11, and the next line then sets the stored end value.
                    nudStartNumber.Value = CInt(dr("StartNumber"))
                    nudEndNumber.Value = CInt(dr("EndNumber"))
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            '커서를 돌린다.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '버튼 클릭시...
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '입력에 대한 체크
        If txtLockerName.Text.Length = 0 Then
            ' Only an empty string is rejected; a name made only of spaces passes.
            ShowMsg("사물함 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtLockerName.Focus()
            Exit Sub
        End If

        Try
            '커서를 변경한다.
            Me.Cursor = Cursors.WaitCursor

            '프로시저에 던져주고.. 결과 값을 받는다.(단일행/단일열 => OBJECT -> INTEGER CASTING)
            Dim intReturn As Integer = fnGetExecProcScalar(0, "CS_USER_LOCKER_INSERT",
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LockerKey", intLockerKey),
                                            New SqlParameter("@LockerName", txtLockerName.Text),
                                            New SqlParameter("@LockerPrice", txtLockerPrice.GetMoneyValue),
                                            New SqlParameter("@LockerDeposit", txtLockerDeposit.GetMoneyValue),
                                            New SqlParameter("@StartNumber", nudStartNumber.Value),
                                            New SqlParameter("@EndNumber", nudEndNumber.Value))

            '등록/수정 되었다면...
            If intReturn > 0 Then
                ' New and edited records are told apart by the form's own key, not by the returned
                ' value.
                If intLockerKey = 0 Then '신규라면...
                    fnAddWorking(WORK_INSERT, "[설정] 사물함 등록(" & txtLockerName.Text & ")", 0)
                    ShowMsg("새로운 사물함이 등록되었습니다.", MsgBoxStyle.Information)
                Else
                    fnAddWorking(WORK_UPDATE, "[설정] 사물함 수정(" & txtLockerName.Text & ")", 0)
                    ShowMsg("사물함 설정이 변경되었습니다.", MsgBoxStyle.Information)
                End If

                '닫아준다.
                Me.DialogResult = DialogResult.OK
            Else
                ' Results other than a positive value, -1 or -2 show no message, and the form
                ' stays open.
                If intReturn = -1 Then
                    ShowMsg("이미 등록된 사물함 이름입니다.", MsgBoxStyle.Exclamation)
                ElseIf intReturn = -2 Then
                    ShowMsg("회원에게 등록된 사물함이 있습니다.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            '커서를 돌린다.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '시작 번호 변경시...
    Private Sub nudStartNumber_ValueChanged(sender As Object, e As EventArgs) Handles nudStartNumber.ValueChanged
        '시작번호가 끝번호보다 크거나 같다면....
        If nudStartNumber.Value >= nudEndNumber.Value Then
            '+1해준다.
            nudEndNumber.Value = nudStartNumber.Value + 1
            ' Raising the end number here fires the end handler, which then sees start < end and
            ' does nothing, so the two handlers don't loop. For example, start 5 with end 5
            ' becomes end 6.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the start handler: start 7 with end 7 becomes start 6.
    ''' </summary>
    Private Sub nudEndNumber_ValueChanged(sender As Object, e As EventArgs) Handles nudEndNumber.ValueChanged
        '시작번호가 끝번호보다 크거나 같다면....
        If nudStartNumber.Value >= nudEndNumber.Value Then
            '-1해준다.
            nudStartNumber.Value = nudEndNumber.Value - 1
            Exit Sub
        End If
    End Sub
End Class
