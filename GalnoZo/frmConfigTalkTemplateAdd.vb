Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' New alimtalk template for the sender key: frmConfigTalkTemplateModify's fields in add mode.
''' The row is stored first (CS_USER_AUTOTALK_TEMPLATE_INSERT gives its key and code), then the
''' template is sent for review through RcKakao.
''' </summary>
Public Class frmConfigTalkTemplateAdd
    ''' <summary>
    ''' Set once by the constructor and read only in btnOk_Click, where it is passed to
    ''' RcKakao.fnKakaoTemplateCreate as the sender key for the review request.
    ''' </summary>
    Dim strSenderKey As String = ""

    Sub New(SenderKey As String)
        InitializeComponent()
        strSenderKey = SenderKey
    End Sub

    Private Sub frmConfigTalkTemplateAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each placeholder is added with image index 0 and its description as the first sub-item.
        ' The first-column text is what a double-click copies into the message.
        With Me.lvKakaoVars.Items
            .Add("#{번호}", 0).SubItems.Add("회원 번호")
            .Add("#{이름}", 0).SubItems.Add("회원 이름")
            .Add("#{이름2}", 0).SubItems.Add("성을 제외한 이름")
            .Add("#{별명}", 0).SubItems.Add("회원 별명")
            .Add("#{호칭}", 0).SubItems.Add("회원 호칭")
            .Add("#{그룹}", 0).SubItems.Add("회원 그룹명")
            .Add("#{담당자}", 0).SubItems.Add("회원 정보상의 담당자")
            .Add("#{포인트}", 0).SubItems.Add("회원의 현재 포인트 잔액")
        End With
    End Sub

    ''' <summary>
    ''' Only the enabled state follows the checkbox here. Text already typed is kept until
    ''' btnOk_Click blanks it for an unchecked box.
    ''' </summary>
    Private Sub chkButtonTF_CheckedChanged() Handles chkButtonTF.CheckedChanged
        txtButtonName.Enabled = chkButtonTF.Checked
        txtButtonLink.Enabled = chkButtonTF.Checked
    End Sub

    Private Sub lvKakaoVars_DoubleClick(sender As Object, e As EventArgs) Handles lvKakaoVars.DoubleClick
        If lvKakaoVars.SelectedItems.Count = 0 Then Exit Sub
        ' AppendText always adds at the end of the message, not at the caret. Only the first
        ' selected row is used.
        txtTempMessage.AppendText(lvKakaoVars.SelectedItems(0).Text)
    End Sub

    Private Function fnFormValidCheck() As Boolean
        ' The name is checked after trimming, so a name of only spaces is refused. The message is
        ' not trimmed, so a message of only spaces passes.
        If txtTempName.Text.Trim.Length = 0 Then
            ShowMsg("템플릿 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtTempName.Focus() : Return False
        End If
        If txtTempMessage.Text.Length = 0 Then
            ShowMsg("템플릿 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtTempMessage.Focus() : Return False
        End If
        If chkButtonTF.Checked Then
            ' Button fields are checked only while the checkbox is on. For example, "A" is
            ' rejected and "AB" is accepted.
            If txtButtonName.Text.Length < 2 Then
                ShowMsg("버튼 이름을 2자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtButtonName.Focus() : Return False
            End If
            If txtButtonLink.Text.Length = 0 Then
                ShowMsg("버튼 클릭시 연결된 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation) : txtButtonLink.Focus() : Return False
            End If
        End If
        ' The last check is a confirmation. The function returns True only on Yes, so No cancels
        ' before any database call.
        Return ShowMsg("알림톡 템플릿을 등록하시겠습니까? (등록 신청한 템플릿은 카카오 검수 완료 후 사용이 가능합니다.)", MsgBoxStyle.Question + vbYesNo) = DialogResult.Yes
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' With the checkbox off, the button text is cleared before both the insert and the
            ' Kakao request, so leftover typed text is never sent.
            If chkButtonTF.Checked = False Then txtButtonName.Text = "" : txtButtonLink.Text = ""

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOTALK_TEMPLATE_INSERT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@TempName", txtTempName.Text.Trim),
                                            New SqlParameter("@TempMessage", txtTempMessage.Text),
                                            New SqlParameter("@ButtonName", txtButtonName.Text),
                                            New SqlParameter("@ButtonLink", txtButtonLink.Text))
            Dim intTempKey As Integer = 0, strTempCode As String = ""
            ' A TempKey above 0 means stored, and -1 means the name already exists. Anything else
            ' goes to the error message, including no rows, which leaves the key at 0.
            If dt.Rows.Count > 0 Then intTempKey = CInt(dt.Rows(0)("TempKey")) : strTempCode = dt.Rows(0)("TempCode").ToString

            If intTempKey > 0 Then
                ' DialogResult becomes OK only when this Kakao call returns True. Otherwise it
                ' stays unchanged, so the caller never sees OK.
                If RcKakao.fnKakaoTemplateCreate(strSenderKey, strTempCode, txtTempName.Text.Trim, txtTempMessage.Text, txtButtonName.Text, txtButtonLink.Text) Then
                    fnAddWorking(WORK_INSERT, "[설정] 알림톡 템플릿 등록", 0)
                    ShowMsg("템플릿 등록 신청이 완료되었습니다.", MsgBoxStyle.Information)
                    Me.DialogResult = DialogResult.OK
                Else
                    ShowMsg("템플릿을 등록할 수 없습니다.", MsgBoxStyle.Exclamation)
                End If
            ElseIf intTempKey = -1 Then
                ShowMsg("이미 등록된 템플릿 이름입니다.", MsgBoxStyle.Exclamation)
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' The error is reported with the form title, and Finally restores the cursor on every
            ' path.
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
