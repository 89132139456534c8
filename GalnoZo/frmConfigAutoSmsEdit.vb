' Lets the user edit one automatic SMS setting for the logged-in user, identified by the type
' number passed to the constructor. On load, the form fills the sender and send-hour combos, then
' reads the saved row through a stored procedure and shows it, falling back to the default message
' when none is saved. OK validates the form, asks for confirmation and writes every field back
' through another procedure. The real-time flag read on load decides whether a send hour can be
' chosen and whether it is saved as zero.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmConfigAutoSmsEdit
    Private intSmsType As Integer = 0
    ''' <summary>
    ''' Loaded from the row and kept for saving and for the UseTF handler, which must not re-enable
    ''' the send hour for real-time types.
    ''' </summary>
    Private blnRealTimeSendTF As Boolean = False
    ''' <summary>
    ''' Kept after loading so both the empty-message fallback and the restore button can reuse it
    ''' without a second query.
    ''' </summary>
    Private strDefaultMessage As String = ""
    Private prsList As SqlParameter()

    Public Sub New(ByVal InSmsType As Integer)
        InitializeComponent()

        intSmsType = InSmsType
    End Sub

    Private Sub frmConfigAutoSmsEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------------------------------------------------------
        '콤보박스 초기화
        '------------------------------------------------------------------------------------------------------------------------
        Call FUNC_COMBO.fnSetAutoComboSmsSender(cboSender, "발신번호")

        ' The displayed text is the hour and the code is the 24-hour value, so choosing 3 PM
        ' stores "15"; the range is 10 to 20.
        cboSendTime.Items.Add(New RcCode("오전 10시", "10"))
        cboSendTime.Items.Add(New RcCode("오전 11시", "11"))
        cboSendTime.Items.Add(New RcCode("오후 12시", "12"))
        cboSendTime.Items.Add(New RcCode("오후 1시", "13"))
        cboSendTime.Items.Add(New RcCode("오후 2시", "14"))
        cboSendTime.Items.Add(New RcCode("오후 3시", "15"))
        cboSendTime.Items.Add(New RcCode("오후 4시", "16"))
        cboSendTime.Items.Add(New RcCode("오후 5시", "17"))
        cboSendTime.Items.Add(New RcCode("오후 6시", "18"))
        cboSendTime.Items.Add(New RcCode("오후 7시", "19"))
        cboSendTime.Items.Add(New RcCode("오후 8시", "20"))
        ' Index 0 makes 10 the starting hour for rows whose saved time does not match an item.
        cboSendTime.SelectedIndex = 0

        '------------------------------------------------------------------------------------------------------------------------
        '화면 표시
        '------------------------------------------------------------------------------------------------------------------------
        Call update_info()

    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            '-----------------------------------------------------------------------------------------------------------
            '데이터 로드
            '-----------------------------------------------------------------------------------------------------------

            prsList = New SqlParameter() {
                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlParameter("@SmsType", intSmsType)
            }
            dt = DBCONN.fnGetExecProcSelect(DBCONN_ID.DSN0, "CS_USER_AUTOSMS_SELECT", prsList)

            If dt.Rows.Count > 0 Then

                ' Every row overwrites the same controls, so if the procedure returns several
                ' rows, the last one is what the form shows.
                For Each dr As DataRow In dt.Rows

                    txtSmsTypeName.Text = dr("SmsTypeName").ToString
                    txtSmsTypeDesc.Text = dr("SmsTypeDesc").ToString
                    strDefaultMessage = dr("DefaultMessage").ToString

                    ' An empty saved message means none was customised, so the default text
                    ' appears instead.
                    If dr("SmsMessage").ToString.Length > 0 Then
                        txtSmsMessage.Text = dr("SmsMessage").ToString
                    Else
                        txtSmsMessage.Text = strDefaultMessage
                    End If

                    If dr("Sender").ToString.Length > 0 Then
                        cboSender.fnSetKey("") = 0
                        Call RcCode.fnSetComboValue(cboSender, dr("Sender").ToString, "SenderNumber")
                    Else
                        ' With no saved sender, the logged-in user's mobile number is preselected.
                        Call RcCode.fnSetComboValue(cboSender, VARS.VARS_LOGIN_USER_MOBILE, "SenderNumber")
                    End If

                    ' Read before the send-hour branch, which only restores the saved hour for
                    ' non-real-time types.
                    blnRealTimeSendTF = dr("RealTimeSendTF")

                    If blnRealTimeSendTF = True Then
                        txtRealTimeSmsType.fnSetText = "해당 이벤트 발생시 즉시 전송됩니다."
                        cboSendTime.Enabled = False
                    Else
                        txtRealTimeSmsType.fnSetText = "조건 만족시 설정한 시간에 자동으로 발송됩니다."
                        cboSendTime.Enabled = True
                        Call RcCode.fnSetComboValue(cboSendTime, dr("SendTime").ToString, "")
                    End If

                    chkLmsTF.Checked = dr("LmsTF")
                    ' Assigning this can raise chkUseTF_CheckedChanged after the send-hour state
                    ' above is set, so when the value changes, that handler decides which controls
                    ' end up enabled.
                    chkUseTF.Checked = dr("UseTF")

                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Locks the panel and buttons before checking, and leaves them locked whatever it returns, so
    ''' the caller must unlock them on False.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' A sender and a message are required only while the setting is in use, so a disabled
        ' setting can be saved with neither.
        If chkUseTF.Checked = True Then
            If cboSender.fnGetSelectedKey = 0 Then
                Call FUNC_MSGBOX.ShowMsg("발신번호를 선택하여 주세요.", vbExclamation)
                Call cboSender.Focus()
                Return False
            End If
            If txtSmsMessage.Text.Length = 0 Then
                Call FUNC_MSGBOX.ShowMsg("전송할 메시지를 입력하여 주세요.", vbExclamation)
                Call txtSmsMessage.Focus()
                Return False
            End If
        End If

        ' The confirmation appears even when nothing is required, and answering No cancels the
        ' save.
        If (FUNC_MSGBOX.ShowMsg("자동 문자 설정은 프로그램을 재시작해야 변경된 내용이 반영됩니다. 계속하시겠습니까?", vbQuestion Or vbYesNo) = DialogResult.No) Then Return False

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strSender As String = ""

            ' A key of 0 means no sender is selected, which validation allows only when the
            ' setting is off, and then an empty sender is saved.
            If cboSender.fnGetSelectedKey() > 0 Then
                strSender = RcCode.fnCtype(cboSender.SelectedItem).fnCode("SenderNumber").ToString
            End If

            Dim intSendTime As Integer = RcCode.fnGetComboValue(cboSendTime)

            If blnRealTimeSendTF = True Then
                ' Real-time types ignore the hour combo and store 0, so a visible 3 PM still saves
                ' as 0.
                intSendTime = 0
            End If

            prsList = New SqlParameter() {
                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlParameter("@SmsType", intSmsType),
                New SqlParameter("@UseTF", chkUseTF.Checked),
                New SqlParameter("@SmsMessage", txtSmsMessage.Text),
                New SqlParameter("@Sender", strSender),
                New SqlParameter("@SendTime", intSendTime),
                New SqlParameter("@LmsTF", chkLmsTF.Checked)
            }
            ' The returned scalar is discarded, and any exception skips the success message and
            ' leaves DialogResult unset.
            Call DBCONN.fnGetExecProcScalar(DBCONN_ID.DSN0, "CS_USER_AUTOSMS_INSERT", prsList)

            Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 자동 문자 설정 변경", 0)
            Call FUNC_MSGBOX.ShowMsg("자동 발송 문자 설정이 변경되었습니다.", vbInformation)

            ' Setting DialogResult closes the form when it is shown as a dialog and tells the
            ' caller the save succeeded.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRestoreDefault_Click(sender As Object, e As EventArgs) Handles btnRestoreDefault.Click
        txtSmsMessage.Text = strDefaultMessage
    End Sub

    Private Sub chkUseTF_CheckedChanged() Handles chkUseTF.CheckedChanged
        txtSmsMessage.Enabled = chkUseTF.Checked
        chkLmsTF.Enabled = chkUseTF.Checked
        cboSender.Enabled = chkUseTF.Checked
        ' With UseTF checked and a real-time type, the send hour stays disabled.
        cboSendTime.Enabled = chkUseTF.Checked And Not blnRealTimeSendTF
    End Sub
End Class
