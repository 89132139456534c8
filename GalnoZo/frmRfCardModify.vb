''' <summary>
''' Shows a member's current access card and registers a new card number for that member. The member
''' key comes from the constructor or fnSetMemberKey, and both loading the form and setting the key
''' run UpdateInfo_MemberCard, which fills the old-card box and strOldCardRF. OK checks the entry,
''' asks for confirmation when a card already exists, then CardModifyMember calls the insert
''' procedure and closes with OK only on a return of 1.
''' </summary>
Public Class frmRfCardModify
    Inherits frm00ShowDialog

    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' Holds the card number from the last row read; btnOK_Click uses its length to decide whether
    ''' to ask about returning the existing card.
    ''' </summary>
    Dim strOldCardRF As String = ""

    Public Sub New(InMemberKey As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intMemberKey = InMemberKey

    End Sub
    Public Function fnGetCardNumber() As String

        Return txtNewCard.Text

    End Function
    Public Sub fnSetCardNumber(strCardNumber As String)
        txtNewCard.Text = strCardNumber

    End Sub
    Public Sub fnSetMemberKey(InMemberKey As Integer)
        Me.intMemberKey = InMemberKey
        UpdateInfo_MemberCard()


    End Sub

    Private Sub frmRfCardModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtNewCard.Text = ""
        Me.ActiveControl = txtNewCard
        UpdateInfo_MemberCard()


    End Sub

    Private Sub UpdateInfo_MemberCard()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_CARD_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@MemberKey", intMemberKey))

            ' Cleared before reading so an empty result leaves no card from a previously loaded
            ' member.
            strOldCardRF = ""
            txtOldCard.Text = ""
            If dt.Rows.Count > 0 Then
                ' With several rows, each overwrites the previous one, so the last row's card is
                ' the one shown and kept.
                For Each dr As DataRow In dt.Rows
                    strOldCardRF = dr("CardNumber").ToString
                    If dr("CardNumber").ToString.Length = 0 Then
                        txtOldCard.Text = ""
                    Else
                        txtOldCard.Text = dr("CardNumber").ToString

                    End If

                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If txtNewCard.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("입력한 카드 번호가 없습니다. 카드 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Answering No here cancels before any database call.
        If strOldCardRF.Length > 0 Then
            If FUNC_MSGBOX.ShowMsg("현재 등록된 출입체크 카드가 있습니다.[예]를 선택하면 자동으로 반납처리가 됩니다. 계속 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then

                Return

            End If
        End If

        CardModifyMember()


    End Sub

    Private Sub CardModifyMember()
        Dim RetneValue As Object

        Try
            Me.Cursor = Cursors.WaitCursor

            RetneValue = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_CARD_INSERT",
                                                    New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                                    New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                                    New SqlClient.SqlParameter("@CardNumber", txtNewCard.Text.Trim.Replace(" ", "")))
            ' A return of -1 keeps the dialog open after the warning; any value other than 1 or -1
            ' shows no message.
            If RetneValue = 1 Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "출입 카드 변경", intMemberKey)

                FUNC_MSGBOX.ShowMsg("출입 카드 등록이 완료되었습니다.", MsgBoxStyle.Information)

                Me.DialogResult = Windows.Forms.DialogResult.OK
            ElseIf RetneValue = -1 Then
                FUNC_MSGBOX.ShowMsg("사용중인 카드입니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
