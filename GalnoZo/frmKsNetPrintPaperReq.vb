' Lets the logged-in user request a number of paper rolls that the form works out itself. On load,
' update_paper derives the allowance from two stored-procedure results and keeps it in
' intPaperCount, which both the display and the insert read. Clicking OK first runs
' fnFormValidCheck, which locks the controls. It then inserts the request with that same count,
' logs it and texts an administrator before closing with DialogResult.OK.
Imports System.Data.SqlClient

Public Class frmKsNetPrintPaperReq

    Dim intPaperCount As Integer = 0

    Private Sub frmKsNetPrintPaperReq_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call update_paper()
        ' If the count ends at zero, OK stays disabled so an empty request cannot be sent.
        If intPaperCount = 0 Then
            btnOk.Enabled = False
        End If

    End Sub

    Private Sub update_paper()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_KSCAT_SELECT_COUNT_STATUS",
               New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Result over 100 is rounded into the Integer with banker's rounding: 250
                    ' gives 2.5, which becomes 2, and 350 becomes 4. Values under 50 give 0 and
                    ' are raised to a floor of one roll. With several rows the last row wins.
                    intPaperCount = row("Result") / 100
                    If intPaperCount = 0 Then
                        intPaperCount = 1
                    End If
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KSCAT_PAPER_SELECT_COUNT_STATUS",
               New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' Subtracts the PaperCount of every earlier request row. An allowance of 3
                    ' with rows of 1 and 1 leaves 1.
                    intPaperCount -= row("PaperCount")
                Next
            End If

            ' Clamps so a user who has already requested more shows 0 rather than a negative
            ' count.
            If intPaperCount < 0 Then
                intPaperCount = 0
            End If

            txtUserName.Text = VARS.VARS_LOGIN_USER_NAME
            txtUserMobile.Text = VARS.VARS_LOGIN_USER_MOBILE

            txtPaperCount.Text = intPaperCount

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnFormValidCheck() As Boolean
        ' Controls are disabled before checking. On a failed check the caller, not this function,
        ' enables them again.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        If txtUserName.Text.Length = 0 Then
            ShowMsg("이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserName.Focus()
            Return False
        End If

        If txtUserMobile.Text.Length = 0 Then
            ShowMsg("휴대폰 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserMobile.Focus()
            Return False
        End If

        If txtUserAddress.Text.Length = 0 Then
            ShowMsg("배송 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtUserAddress.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            Dim intResult As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_KSCAT_PAPER_INSERT",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                 New SqlParameter("@UserName", txtUserName.Text),
                 New SqlParameter("@UserMobile", RiverControl.RcUserLib.fnFormatPhoneNumber(txtUserMobile.Text)),
                 New SqlParameter("@UserAddress", txtUserAddress.Text),
                 New SqlParameter("@PaperCount", intPaperCount))

            ' A scalar above zero counts as success. The phone number is reformatted before
            ' saving, while the SMS below uses the raw text.
            If intResult > 0 Then
                fnAddWorking(WORK_INSERT, "감열지 신청)", 0)
                ShowMsg("감열지 신청이 완료되었습니다.", MsgBoxStyle.Information)

                Dim strMessage As String = "[엔트로FIT] KSNET 감열지 신청" + vbCrLf + "▶회사: " + VARS.VARS_LOGIN_COMPANY_TITLE + vbCrLf + "▶이름: " + txtUserName.Text + vbCrLf + "▶전화: " + txtUserMobile.Text + vbCrLf + "▶주소: " + txtUserAddress.Text + vbCrLf + "▶수량: " & intPaperCount & "롤"

                Call RiverControl.RcSms.fnSmsSendAdmin("01012345678", "15880000", strMessage, Now, "", "", 0, "L")

                DialogResult = DialogResult.OK
            Else
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' Runs on every path, including success, when the dialog is already closing.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub


End Class
