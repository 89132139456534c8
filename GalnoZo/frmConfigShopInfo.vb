' Edits one user's shop profile and bank details. On load, a stored procedure fills the text
' boxes, and OK sends every field back through an update procedure. A single toggle button picks
' or clears the shop image and records the change in blnNewAttachTF. Only when that flag is set
' does a successful save go on to sbDocUpdate, which uploads the local file or deletes the remote
' copy over FTP. The image text box shows the file name, and its Tag holds the full local path
' used for the upload.
Imports System.Data.SqlClient
Imports FluentFTP
Imports RiverControl
Imports System.IO
Public Class frmConfigShopInfo
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Set by any pick or removal of an image in btnShopImage_Click and not cleared anywhere in
    ''' this class; it decides whether a successful save continues to the FTP step.
    ''' </summary>
    Private blnNewAttachTF As Boolean = False
    ''' <summary>
    ''' Key passed to both stored procedures and used to build the remote image path.
    ''' </summary>
    Private intUserKey As Integer = 0

    Public Sub New(Optional UserKey As Integer = 0)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        intUserKey = UserKey
        ' A zero or omitted key means the logged-in user, so another user's shop is edited only
        ' when a nonzero key is passed.
        If intUserKey = 0 Then intUserKey = VARS_LOGIN_USER_KEY
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    Private Sub frmConfigShopInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The bank list is filled before update_info runs, so the stored bank name can be shown in
        ' the combo.
        RcCombo.fnSetComboBank(cboBankName, "은행 선택")

        Call update_info()


    End Sub


    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            '조회
            dt = DBREQ.fnGetServerReqSelect("CS_USER_SHOPINFO_SELECT",
                                           New SqlParameter("@UserKey", intUserKey))
            ' Zero rows leaves every field blank; with several rows each one overwrites the
            ' fields, so the last row's values remain.
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txtShopName.Text = row("ShopName").ToString()
                    txtShopTalk.Text = row("ShopTalk").ToString()
                    txtShopTel.Text = row("ShopTel").ToString()
                    txtShopUrl.Text = row("ShopUrl").ToString()
                    txtShopAddress.Text = row("ShopAddress").ToString()
                    txtShopLocationHelp.Text = row("ShopLocationHelp").ToString()
                    txtShopIntro.Text = row("ShopIntro").ToString()
                    txtShopKeyword.Text = row("ShopKeyword").ToString()
                    txtShopImage.Text = row("ShopImage").ToString()
                    ' A stored image name switches the toggle button to its remove mode, so the
                    ' next click clears the image instead of opening the file dialog; Tag is not
                    ' set here.
                    If txtShopImage.Text.Length > 0 Then
                        btnShopImage.Text = "이미지삭제"
                    End If
                    cboBankName.Text = row("BankName").ToString()
                    txtBankAccount.Text = row("BankAccount").ToString()
                    txtBankOwner.Text = row("BankOwner").ToString()
                Next
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally

            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Disables the panel and buttons so a second click cannot start another save while this one
    ''' runs; it returns True in every case, and the Finally in btnOk_Click re-enables the controls.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False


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

            Me.Cursor = Cursors.WaitCursor

            '기본 정보 갱신
            Dim ff = DBREQ.fnGetServerReqScalar("CS_USER_SHOPINFO_UPDATE",
                                          New SqlParameter("@UserKey", intUserKey),
                                          New SqlParameter("@ShopName", txtShopName.Text),
                                          New SqlParameter("@ShopTalk", txtShopTalk.Text),
                                          New SqlParameter("@ShopTel", txtShopTel.Text),
                                          New SqlParameter("@ShopUrl", txtShopUrl.Text),
                                          New SqlParameter("@ShopAddress", txtShopAddress.Text),
                                          New SqlParameter("@ShopLocationHelp", txtShopLocationHelp.Text),
                                          New SqlParameter("@ShopIntro", txtShopIntro.Text),
                                          New SqlParameter("@ShopKeyword", txtShopKeyword.Text),
                                          New SqlParameter("@ShopImage", txtShopImage.Text),
                                          New SqlParameter("@BankName", cboBankName.fnGetSelectedText),
                                          New SqlParameter("@BankAccount", txtBankAccount.Text),
                                          New SqlParameter("@BankOwner", txtBankOwner.Text)
                                          )
            ' A result above zero counts as success; zero or a negative value falls to the generic
            ' error message.
            Dim result = CInt(ff)
            If result > 0 Then


                ' The text fields are saved first and the image step follows only if the image
                ' changed; on that path the success message and DialogResult come from
                ' sbDocUpdate.
                If blnNewAttachTF Then
                    Call sbDocUpdate()
                Else
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 매장 정보 변경", 0)
                    Call FUNC_MSGBOX.ShowMsg("내 정보가 변경되었습니다.", MsgBoxStyle.Information)
                    DialogResult = DialogResult.OK
                End If


                ' Leaving from inside the Try still runs the Finally, so the controls are
                ' re-enabled before the form returns.
                Exit Sub
            Else
                Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If


        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub sbDocUpdate()

        Try
            Me.Cursor = Cursors.WaitCursor

            ProgressBar.Visible = True
            ProgressBar.Invalidate()
            ' Using disposes the client, which closes the connection even when the upload throws.
            Using ftp As New FtpClient(FtpHostname, FtpPort, FtpUsername, FtpPassword)


                Dim fn = Sub(progress As FtpProgress)
                             If progress.Progress = 100 Then
                                 ProgressBar.Value = 100
                                 ProgressBar.Invalidate()
                             Else
                                 ' Progress is clamped to the bar's 0 to 100 range, so a reported
                                 ' -1 is shown as 0.
                                 ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(progress.Progress)))
                                 ProgressBar.Invalidate()

                             End If
                         End Sub

                Dim res As FtpStatus

                ftp.Connect()

                If txtShopImage.Text.Length > 0 Then
                    'Local > FTP ( Insert )
                    res = ftp.UploadFile(txtShopImage.Tag, FtpWorkDir & "image/" & intUserKey Mod 10 & "/" & intUserKey & ".jpg", FtpRemoteExists.Overwrite, True, FtpVerify.None, fn)
                    ' A status other than Success or Failed shows no message and leaves the dialog
                    ' open.
                    If res = FtpStatus.Success Then
                        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "[설정] 매장 정보 변경", 0)
                        Call FUNC_MSGBOX.ShowMsg("내 정보가 변경되었습니다.", MsgBoxStyle.Information)
                        DialogResult = DialogResult.OK
                    ElseIf res = FtpStatus.Failed Then
                        Call FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If
                Else


                    '빈파일 할때는 그냥 바로진행.
                    Try
                        ' Errors from the delete, such as no file on the server, are ignored, so
                        ' clearing an image the server never had still completes.
                        ftp.DeleteFile(FtpWorkDir & "image/" & intUserKey Mod 10 & "/" & intUserKey & ".jpg")
                    Catch _exx As Exception
                    End Try

                    DialogResult = DialogResult.OK
                    ' A modeless form is not closed by setting DialogResult, so it is closed
                    ' explicitly.
                    If Modal = False Then Me.Close()

                End If

            End Using

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnShopImage_Click(sender As Object, e As EventArgs) Handles btnShopImage.Click
        Try

            If txtShopImage.Text.Length = 0 Then
                If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim fi As New FileInfo(OpenFileDialog1.FileName)
                    ' The limit is 800 × 1024 = 819200 bytes: a file of exactly 819200 bytes is
                    ' accepted and one a byte larger is rejected, with the flag left unchanged.
                    If fi.Length > 800 * 1024 Then
                        Call FUNC_MSGBOX.ShowMsg("첨부파일은 최대 800KB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                    Else
                        '첨부파일 설정됨!
                        blnNewAttachTF = True
                        ' SafeFileName holds only the name for display; the full path goes into
                        ' Tag for the upload.
                        txtShopImage.Text = OpenFileDialog1.SafeFileName
                        txtShopImage.Tag = OpenFileDialog1.FileName
                        btnShopImage.Text = "이미지삭제"
                    End If
                End If
            Else
                '첨부파일 지우기
                blnNewAttachTF = True
                ' Clearing sends an empty ShopImage to the update procedure and makes sbDocUpdate
                ' delete the remote file.
                txtShopImage.Text = ""
                txtShopImage.Tag = ""
                btnShopImage.Text = "불러오기"
            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


End Class
