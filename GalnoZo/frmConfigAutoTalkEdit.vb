''' <summary>
''' Loads, edits and saves one user's automatic message setting for the talk type passed to the
''' constructor. On load, the sender and send-hour combos are filled, then update_info reads the
''' stored setting through a stored procedure and fills the controls and the fields intTempKey,
''' strDefaultMessage and blnRealTimeSendTF. Choosing a template or restoring the default changes
''' intTempKey and the shown text. The OK handler validates, writes the setting back through another
''' procedure and closes with OK, while blnRealTimeSendTF decides whether the send-hour combo may be
''' enabled.
''' </summary>
Public Class frmConfigAutoTalkEdit : Inherits frm00ShowDialog
    Dim intTalkType As Integer = 0
    Dim blnRealTimeSendTF As Boolean = False
    Dim intTempKey As Integer = 0
    ''' <summary>
    ''' Kept from the loaded row so that restoring the default needs no second query.
    ''' </summary>
    Dim strDefaultMessage As String = ""

    ''' <summary>
    ''' 생성자
    ''' </summary>
    ''' <param name="TalkType">자동발송 타입</param>
    Public Sub New(TalkType As Integer)
        Call InitializeComponent()
        intTalkType = TalkType
    End Sub

    Private Sub frmConfigAutoTalkEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "발신번호") '발신번호 콤보박스
        ' Each item pairs a display label with a 24-hour code from "10" to "20"; the code is
        ' matched against the stored SendTime and saved as an integer.
        cboSendTime.Items.Add(New RiverControl.RcCode("오전 10시", "10"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오전 11시", "11"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 12시", "12"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 1시", "13"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 2시", "14"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 3시", "15"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 4시", "16"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 5시", "17"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 6시", "18"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 7시", "19"))
        cboSendTime.Items.Add(New RiverControl.RcCode("오후 8시", "20"))
        ' The first item, 10 o'clock, stays selected when the stored hour matches nothing or the
        ' type sends in real time, and it is still what gets saved then.
        cboSendTime.SelectedIndex = 0
        ' Runs after both combos are filled because it selects stored values inside them.
        Call update_info()   '알림톡 설정정보 조회
    End Sub

    '-----------------------------------------------------------------------------
    ' 알림톡 설정 정보 조회
    '-----------------------------------------------------------------------------
    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor
            '[SP_호출]
            dt = DBCONN.fnGetExecProcSelect(
                0,
                "CS_USER_AUTOTALK_SELECT",
                New SqlClient.SqlParameter() {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@TalkType", intTalkType)
                }
            )

            '[조회결과 출력]
            If dt.Rows.Count > 0 Then
                Dim drSMS As DataRow
                ' Each row overwrites the same controls and fields, so if several rows come back
                ' the last one wins.
                For Each drSMS In dt.Rows
                    txtSmsTypeName.Text = drSMS("TalkTypeName").ToString
                    txtSmsTypeDesc.Text = drSMS("TalkTypeDesc").ToString
                    strDefaultMessage = drSMS("DefaultMessage").ToString
                    intTempKey = drSMS("TempKey")
                    ' For example, TempKey 5 shows the row's TempMessage, while TempKey 0 shows
                    ' DefaultMessage.
                    If intTempKey > 0 Then
                        txtSmsMessage.Text = drSMS("TempMessage").ToString
                    Else
                        txtSmsMessage.Text = strDefaultMessage
                    End If

                    ' An empty stored sender falls back to the logged-in user's mobile number,
                    ' matched on the "SenderNumber" code.
                    If drSMS("Sender").ToString.Length > 0 Then
                        cboSender.fnSetKey = 0
                        Call RiverControl.RcCode.fnSetComboValue(cboSender, drSMS("Sender").ToString, "SenderNumber")
                    Else
                        Call RiverControl.RcCode.fnSetComboValue(cboSender, VARS.VARS_LOGIN_USER_MOBILE, "SenderNumber") '발신번호 (Registed Number)
                    End If
                    blnRealTimeSendTF = drSMS("RealTimeSendTF")
                    ' Real-time types send when the event happens, so the hour combo is locked and
                    ' the stored SendTime is not applied.
                    If blnRealTimeSendTF Then
                        txtRealTimeSmsType.fnSetText = "해당 이벤트 발생시 즉시 전송됩니다."
                        cboSendTime.Enabled = False
                    Else
                        txtRealTimeSmsType.fnSetText = "조건 만족시 설정한 시간에 자동으로 발송됩니다."
                        cboSendTime.Enabled = True
                        Call RiverControl.RcCode.fnSetComboValue(cboSendTime, drSMS("SendTime").ToString, "")
                    End If

                    ' Set after blnRealTimeSendTF so that the CheckedChanged handler, when the
                    ' value changes, computes the combos' enabled state from the current type.
                    chkUseTF.Checked = drSMS("UseTF")

                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)    '디버깅 로그

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    '-----------------------------------------------------------------------------
    ' 폼 에러 체크 및 확인 메세지 출력
    '-----------------------------------------------------------------------------
    Private Function fnFormValidCheck() As Boolean
        ' Locks the form while message boxes are open; btnOk_Click's Finally unlocks it on every
        ' outcome.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' Blocks only an enabled setting with no registered sender numbers, so a disabled setting
        ' can be saved without a sender.
        If chkUseTF.Checked AndAlso cboSender.Items.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("발신번호 등록 후 설정하여 주세요.", MsgBoxStyle.Exclamation)
            cboSender.Focus()
            Return False
        ElseIf FUNC_MSGBOX.ShowMsg("알림톡 설정은 프로그램을 재시작해야 변경된 내용이 반영됩니다. 계속하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
            Return False
        Else
            Return True
        End If

    End Function


    '-----------------------------------------------------------------------------
    ' 알림톡 설정 정보 업데이트
    '-----------------------------------------------------------------------------
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The check runs inside Try so that Finally re-enables the controls it disables.
        Try
            If Not fnFormValidCheck() Then Exit Sub
            ' The receiver is always sent as 0, and the send time is the selected code converted
            ' to an integer, e.g. the 3 PM item gives "15" and then 15.
            Me.Cursor = Cursors.WaitCursor
            '[SP_호출]
            Call DBCONN.fnGetExecProcScalar(
                0,
                "CS_USER_AUTOTALK_INSERT",
                New SqlClient.SqlParameter() {
                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@TalkType", intTalkType),
                    New SqlClient.SqlParameter("@UseTF", chkUseTF.Checked),
                    New SqlClient.SqlParameter("@Receiver", 0),
                    New SqlClient.SqlParameter("@Sender", RiverControl.RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString),
                    New SqlClient.SqlParameter("@SendTime", CInt(RiverControl.RcCode.fnGetComboValue(cboSendTime))),
                    New SqlClient.SqlParameter("@TempKey", intTempKey)
                }
            )

            '[작업 로그]
            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 알림톡 설정 변경", 0)

            Call FUNC_MSGBOX.ShowMsg("알림톡 설정이 변경되었습니다.", MsgBoxStyle.Information)
            ' Setting DialogResult closes the modal form and reports OK to the caller; after an
            ' exception it stays unset and the form stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)    '디버깅 로그

        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '-----------------------------------------------------------------------------
    ' 개별 등록 알림톡 템플릿 선택
    '-----------------------------------------------------------------------------
    Private Sub btnTemplateApply_Click(sender As Object, e As EventArgs) Handles btnTemplateApply.Click
        Try
            ' Using disposes the picker once it has closed.
            Using objSubForm As New frmKakaoTemplateSelect()

            '템플릿 선택 팝업 화면 호출
            If objSubForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only an OK result takes the picked key and text; cancelling leaves the current
                ' template untouched.
                intTempKey = objSubForm.fnGetTempKey()
                txtSmsMessage.Text = objSubForm.fnGetTempMessage()
                Call FUNC_MSGBOX.ShowMsg("개별로 등록한 템플릿 선택시 메시지 내용만 변경되며, 발송 조건은 그대로 적용됩니다.", MsgBoxStyle.Information)
            End If
            End Using

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)    '디버깅 로그
        End Try
    End Sub

    '-----------------------------------------------------------------------------
    ' 알림톡 기본 내용 복구
    '-----------------------------------------------------------------------------
    Private Sub btnRestoreDefault_Click(sender As Object, e As EventArgs) Handles btnRestoreDefault.Click
        ' Key 0 makes the next save use the default message, which matches update_info's
        ' greater-than-zero test.
        intTempKey = 0
        txtSmsMessage.Text = strDefaultMessage
    End Sub


    Private Sub chkUseTF_CheckedChanged() Handles chkUseTF.CheckedChanged
        cboSender.Enabled = chkUseTF.Checked
        ' The hour can be chosen only when the setting is on and the type is not real-time.
        cboSendTime.Enabled = chkUseTF.Checked And Not blnRealTimeSendTF
    End Sub

End Class
