' Shows the type and formatted value of one sender number, uploads its supporting documents by
' FTP, and then submits the number for document review. The constructor stores the sender key, and
' Load runs update_info, which reads the number and sorts it into mobile, general or
' representative. Each upload button calls sbCallOpenFile, which checks the picked file, sets
' intFileCount to the document slot and builds the remote name; sbDocUpdate then uploads the file
' and uses that same slot to update the matching button or text box. btnOk_Click runs
' fnFormValidCheck, which only looks at whether the text boxes are filled, and then calls the
' update procedure.
Imports System.IO
Imports FluentFTP
Imports RiverControl

Public Class frmConfigSenderNumDocAdd
    ''' <summary>
    ''' Set only by the constructor. It is passed to both stored procedures and is the prefix of
    ''' every uploaded file name.
    ''' </summary>
    Private intSenderKey As Integer = 0
    ''' <summary>
    ''' Set by update_info and left empty when no pattern matches. fnFormValidCheck compares it with
    ''' "휴대폰" to decide whether the employment document is required.
    ''' </summary>
    Private strSenderDiv As String = ""
    Private strSenderNum As String = ""
    ''' <summary>
    ''' Starts True and is cleared only for a mobile number whose AuthMethod is NAME. When it is
    ''' False, the certificate document is neither required nor selectable.
    ''' </summary>
    Private blnImageCertTF As Boolean = True
    ''' 서류 첨부 경고 표시용
    Private blnFileNotice As Boolean = False
    ''' 첨부할 파일 건수
    Private intFileCount As Integer = 1

    ''' <summary>
    ''' 생성자
    ''' </summary>
    ''' <param name="SenderKey">발신번호키</param>
    Public Sub New(SenderKey As Integer)
        InitializeComponent()
        ' Stored before Load fires, so update_info can query with it.
        intSenderKey = SenderKey
    End Sub

    ''' <summary>
    ''' 폼 로드 이벤트
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    Private Sub frmConfigSenderNumDocAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        update_info()
    End Sub

    ''' <summary>
    ''' 폼 초기화
    ''' </summary>
    Private Sub update_info()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SENDERNUM_SELECT",
                                         New Data.SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                         New Data.SqlClient.SqlParameter("@SenderKey", intSenderKey),
                                         New Data.SqlClient.SqlParameter("@UseTF", -1))
            If (dt.Rows.Count > 0) Then
                ' Each row overwrites strSenderNum, strSenderDiv and both text boxes, so the last
                ' row is the one shown. With no rows, strSenderDiv stays empty.
                For Each dr As DataRow In dt.Rows
                    strSenderNum = dr("SenderNumber")
                    ' Mobile numbers are tested first: 10 or 11 digits with a 01x prefix. For
                    ' example, "01012345678" has 11 digits and starts with "010", so it becomes
                    ' 휴대폰.
                    If (strSenderNum.Length = 10 Or strSenderNum.Length = 11) And
                       (strSenderNum.StartsWith("010") Or strSenderNum.StartsWith("011") Or strSenderNum.StartsWith("016") Or
                        strSenderNum.StartsWith("017") Or strSenderNum.StartsWith("018") Or strSenderNum.StartsWith("019")) Then
                        strSenderDiv = "휴대폰"
                        ' ToString turns a DB null into an empty string, so a missing AuthMethod
                        ' keeps the certificate required.
                        If dr("AuthMethod").ToString.ToUpper().Equals("NAME") Then
                            txtImageCert.Enabled = False
                            btnImageCert.Enabled = False
                            blnImageCertTF = False
                        End If
                    ElseIf (strSenderNum.Length = 10 Or strSenderNum.Length = 11 Or strSenderNum.Length = 12 Or
                            (strSenderNum.Length = 9 And strSenderNum.StartsWith("02"))) And
                           (strSenderNum.StartsWith("02") Or strSenderNum.StartsWith("031") Or strSenderNum.StartsWith("032") Or
                            strSenderNum.StartsWith("033") Or strSenderNum.StartsWith("041") Or strSenderNum.StartsWith("042") Or
                            strSenderNum.StartsWith("043") Or strSenderNum.StartsWith("044") Or strSenderNum.StartsWith("051") Or
                            strSenderNum.StartsWith("052") Or strSenderNum.StartsWith("053") Or strSenderNum.StartsWith("054") Or
                            strSenderNum.StartsWith("055") Or strSenderNum.StartsWith("061") Or strSenderNum.StartsWith("062") Or
                            strSenderNum.StartsWith("063") Or strSenderNum.StartsWith("064") Or strSenderNum.StartsWith("0502") Or
                            strSenderNum.StartsWith("0503") Or strSenderNum.StartsWith("0504") Or strSenderNum.StartsWith("0505") Or
                            strSenderNum.StartsWith("0506") Or strSenderNum.StartsWith("0507") Or
                            strSenderNum.StartsWith("070") Or strSenderNum.StartsWith("080")) Then
                        ' Landline, 050x, 070 and 080 numbers of 10 to 12 digits, or nine-digit 02 numbers, e.g.
                        ' "0212345678".
                        strSenderDiv = "일반번호"
                    ElseIf strSenderNum.Length = 8 And
                           (strSenderNum.StartsWith("1522") Or strSenderNum.StartsWith("1544") Or strSenderNum.StartsWith("1566") Or
                            strSenderNum.StartsWith("1577") Or strSenderNum.StartsWith("1588") Or strSenderNum.StartsWith("1599") Or
                            strSenderNum.StartsWith("1600") Or strSenderNum.StartsWith("1644") Or strSenderNum.StartsWith("1661") Or
                            strSenderNum.StartsWith("1666") Or strSenderNum.StartsWith("1668") Or strSenderNum.StartsWith("1670") Or
                            strSenderNum.StartsWith("1688") Or strSenderNum.StartsWith("1800") Or strSenderNum.StartsWith("1833") Or
                            strSenderNum.StartsWith("1855") Or strSenderNum.StartsWith("1877") Or strSenderNum.StartsWith("1899")) Then
                        ' Eight-digit numbers with one of the listed four-digit prefixes, e.g.
                        ' "15881234", are classed as 대표번호.
                        strSenderDiv = "대표번호"
                    End If
                    ' If no branch matched, the previous value, initially empty, is shown.
                    txtSenderDiv.Text = strSenderDiv
                    ' Only the display is formatted; strSenderNum keeps the raw digits.
                    txtSenderNum.Text = RcUserLib.fnFormatPhoneNumber(strSenderNum)
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 유효성 검사
    ''' </summary>
    ''' <returns></returns>
    Private Function fnFormValidCheck() As Boolean
        ' The controls are disabled here and re-enabled by the caller: directly when the check
        ' fails, or in its Finally block after a passing check.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' Checks run in order and stop at the first missing item. A filled text box means a file
        ' was picked and not cleared by a failed upload. The company document is required for
        ' every number type.
        If txtImageCompany.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("사업자등록증 사진을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf strSenderDiv = "휴대폰" AndAlso txtImageWork.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("휴대폰 명의자의 재직증명서 또는 사업자와의 관계 확인 서류를 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf blnImageCertTF AndAlso txtImageCert.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("등록하려는 발신번호의 통신서비스이용증명원을 첨부하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf MsgBox("식별이 불가하거나 임의의 서류를 등록한 경우 반려됩니다. 서류 등록을 하시겠습니까?",
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 등록 버튼 클릭
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' fnFormValidCheck left the controls disabled, so they must be re-enabled before leaving.
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor

            ' CInt turns a Nothing result into 0, which leads to the error message. A DB null
            ' would throw and be reported by the Catch block.
            Dim intResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_SENDERNUM_UPDATE_VALID",
                                        New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                        New SqlClient.SqlParameter("@SenderKey", intSenderKey)))

            If intResult > 0 Then
                FUNC_MSGBOX.ShowMsg("발신번호 서류가 등록되었습니다.." & vbCrLf &
                                    "서류 검토 후 빠른 시일내로 연락을 드리도록 하겠습니다." & vbCrLf & vbCrLf &
                                    "감사합니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes a modal form and reports OK to its caller. When the
                ' update fails, the form stays open.
                DialogResult = DialogResult.OK
            Else
                FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            ' Runs on every path, so a failed update or an exception leaves the form usable.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' 파일 업로드
    ''' </summary>
    ''' <param name="rtn">선택한 파일명을 담을 텍스트박스</param>
    Private Sub sbCallOpenFile(rtn As RiverTextBox)
        Try
            If blnFileNotice = False Then
                blnFileNotice = True
                Dim frm As New frmKsNetDocumentNotice
                frm.ShowDialog()
            End If
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Cleared before the size checks, so a rejected file leaves the slot empty, and
                ' validation will ask for that document again.
                rtn.Text = ""
                rtn.Tag = ""
                Dim fInfo As New FileInfo(OpenFileDialog1.FileName)
                ' Lowercased and stripped of its dot, e.g. "Scan.JPG" becomes "jpg", which is
                ' reused in the remote name.
                Dim strExt As String = fInfo.Extension.ToLower().Replace(".", "")
                ' The 50 KB (51200-byte) minimum applies only to non-PDF files, while the 8 MB
                ' (8388608-byte) maximum applies to all files. For example, a 40 KB jpg is
                ' rejected, a 40 KB pdf is accepted, and a 9 MB pdf is rejected.
                If strExt.Equals("pdf") = False AndAlso fInfo.Length < 51200 Then
                    FUNC_MSGBOX.ShowMsg("첨부파일은 50KB 이상의 선명한 이미지를 등록하여 주세요." & vbCrLf &
                                        "(카카오톡 등으로 전달 받은 이미지는 반드시 원본 이미지를 첨부하여 주시기 바랍니다.)", MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf fInfo.Length > 8388608 Then
                    FUNC_MSGBOX.ShowMsg("첨부파일은 최대 8MB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Filled before the upload. sbDocUpdate clears it again on a Failed status or an error.
                rtn.Text = OpenFileDialog1.SafeFileName
                ProgressBar.Visible = True
                ProgressBar.Value = 0
                ProgressBar.Invalidate()


                Dim strTargetFileName As String = ""
                ' The control name picks the slot and a fixed remote name. For example, sender key
                ' 57 with a png company document gives "57_1사업자등록증.png", so a re-upload overwrites
                ' the same remote file.
                Select Case rtn.Name
                    Case "txtImageCompany"
                        intFileCount = 1
                        strTargetFileName = intSenderKey.ToString & "_" & "1사업자등록증" & "." & strExt
                    Case "txtImageCert"
                        intFileCount = 2
                        strTargetFileName = intSenderKey.ToString & "_" & "2이용증명원" & "." & strExt
                    Case "txtImageWork"
                        intFileCount = 3
                        strTargetFileName = intSenderKey.ToString & "_" & "3재직증명서" & "." & strExt
                End Select

                ' The full local path is uploaded, while only the short file name is shown in the
                ' text box.
                sbDocUpdate(OpenFileDialog1.FileName, strTargetFileName)

            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' 첨부 서류 업로드
    ''' </summary>
    ''' <param name="strFileName">이름</param>
    Private Sub sbDocUpdate(strFileName As String, strTargetFile As String)
        Try
            Cursor = Cursors.WaitCursor
            ProgressBar.Visible = True
            ProgressBar.Invalidate()


            ' Host, port and credentials come from VARS_FTP. The client is disposed when the Using
            ' block ends, on success or failure.
            Using ftp As New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)
                ' The reported percentage is rounded and clamped to 0–100 before it is assigned,
                ' e.g. 37.6 shows as 38.
                Dim funcProgress As Action(Of FtpProgress) =
                    Sub(p)
                        If (p.Progress = 100) Then
                            ProgressBar.Value = 100
                            ProgressBar.Invalidate()
                        Else
                            ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                            ProgressBar.Invalidate()
                        End If
                    End Sub

                ftp.Connect()
                ' Remote folders are bucketed by the last digit of the user key, e.g. user 1234
                ' gives "sender/4/1234/57_1사업자등록증.jpg" under FtpWorkDir. True creates missing
                ' folders. With FtpRemoteExists.Overwrite an existing file is replaced by the
                ' newly picked one.
                Dim istatus As FtpStatus = ftp.UploadFile(strFileName, VARS_FTP.FtpWorkDir & "sender/" & (VARS.VARS_LOGIN_USER_KEY Mod 10) & "/" & VARS.VARS_LOGIN_USER_KEY & "/" & strTargetFile,
                                                          FtpRemoteExists.Overwrite, True, FtpVerify.None, funcProgress)

                ' A successful upload disables that slot's button and relabels it, so the document
                ' cannot be picked again in this form. Statuses other than Success and Failed
                ' change nothing.
                If (istatus = FtpStatus.Success) Then
                    Select Case intFileCount
                        Case 1
                            btnImageCompany.Text = "전송 완료"
                            btnImageCompany.Enabled = False
                        Case 2
                            btnImageCert.Text = "전송 완료"
                            btnImageCert.Enabled = False
                        Case 3
                            btnImageWork.Text = "전송 완료"
                            btnImageWork.Enabled = False
                    End Select
                ElseIf (istatus = FtpStatus.Failed) Then
                    ' Clearing the slot's text box makes fnFormValidCheck demand this document
                    ' again.
                    Select Case intFileCount
                        Case 1
                            txtImageCompany.Text = ""
                        Case 2
                            txtImageCert.Text = ""
                        Case 3
                            txtImageWork.Text = ""
                    End Select
                    FUNC_MSGBOX.ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            End Using
        Catch ex As Exception
            ' The same slot clearing as for a Failed status, so an exception does not leave a file
            ' name that looks uploaded.
            Select Case intFileCount
                Case 1
                    txtImageCompany.Text = ""
                Case 2
                    txtImageCert.Text = ""
                Case 3
                    txtImageWork.Text = ""
            End Select
            FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            ' Hidden on every outcome. The next pick makes it visible again and resets it to 0.
            ProgressBar.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnImageCompany_Click(sender As Object, e As EventArgs) Handles btnImageCompany.Click
        ' The company document needs no confirmation before the file dialog opens.
        sbCallOpenFile(txtImageCompany)
    End Sub

    Private Sub btnImageCert_Click(sender As Object, e As EventArgs) Handles btnImageCert.Click
        ' The file dialog opens only if the user answers Yes to the reminder about the three-month
        ' issue date.
        If FUNC_MSGBOX.ShowMsg("발급일자가 3개월 이내인 통신서비스 이용증명원을 첨부하여 주세요. 전화번호 식별이 불가할 경우 반려됩니다.",
                               MsgBoxStyle.Question + MsgBoxStyle.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            sbCallOpenFile(txtImageCert)
        End If
    End Sub

    Private Sub btnImageWork_Click(sender As Object, e As EventArgs) Handles btnImageWork.Click
        ' The file dialog opens only after a Yes to the note about the holder differing from the
        ' subscriber.
        If FUNC_MSGBOX.ShowMsg("발신번호 명의자가 가입자와 다를 경우 관계를 증명할 재직증명서 등의 서류를 첨부하여 주세요.",
                               MsgBoxStyle.Question + MsgBoxStyle.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            sbCallOpenFile(txtImageWork)
        End If
    End Sub

    Private Sub btnSenderHelp_Click(sender As Object, e As EventArgs) Handles btnSenderHelp.Click
        ' Opens the sender-document help page through RcUserLib.
        RcUserLib.fnShowWebPage("https://help.example/sender-documents")
    End Sub
End Class
