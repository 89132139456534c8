' Wraps member actions for the UI. Each function checks the selected keys, then opens the matching
' modal form or runs a stored procedure, and returns a flag telling the caller whether to reload
' its list. Every database call passes the global login user key as @UserKey, so records are
' scoped to the logged-in user. Most functions catch errors and pass them to fnErrorReport instead
' of throwing, so a False, zero or Nothing result can mean either cancellation or failure.
' fnGetMemberPhoto keeps a local JPEG cache per member, checks it against the photo registration
' date, and calls sbMemberPhotoStatusUpdate to clear the stored photo flag when the remote image
' cannot be fetched.
Imports System.Data.SqlClient
Imports RiverControl.RcCode
Imports RiverControl.RcUserLib
Imports System.IO


''' <summary>
''' Holds no state of its own; the user key, permission flag and base path are read from global
''' VARS_ values at each call.
''' </summary>
Module FUNC_MEMBER
    ''' <summary>
    ''' 회원수
    ''' </summary>
    ''' <returns></returns>
    Public Function fnGetMemberCount() As Integer
        ' Starts at 0, so a failed query reports zero members and the caller cannot tell an error
        ' from an empty list.
        Dim rCount As Integer = 0
        Try

            rCount = fnGetExecProcScalar(0, "CS_MEMBER_SELECT_LIST_COUNT", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnGetMemberCount", ex)
        End Try
        Return rCount
    End Function
    ''' <summary>
    ''' 회원상태값 확인
    ''' </summary>
    ''' <param name="MemberStatus"></param>
    ''' <returns></returns>
    Public Function fnGetMemberStatus(ByVal MemberStatus As String) As ListViewItem.ListViewSubItem
        ' A new subitem is built on every call, so colours set here never affect other rows; the
        ' text is the status string unchanged.
        Dim rMemberStatus As New ListViewItem.ListViewSubItem
        rMemberStatus.Text = MemberStatus

        ' Matching is an exact string comparison. Two labels share the green colour, and any
        ' unrecognised status falls to the same silver as the last listed case.
        Select Case MemberStatus
            Case "정상", "회원"
                rMemberStatus.ForeColor = Color.MediumSeaGreen
            Case "신규"
                rMemberStatus.ForeColor = Color.DodgerBlue
            Case "휴식"
                rMemberStatus.ForeColor = Color.Gold
            Case "만기"
                rMemberStatus.ForeColor = Color.OrangeRed
            Case "미등록"
                rMemberStatus.ForeColor = Color.Silver
            Case Else
                rMemberStatus.ForeColor = Color.Silver
        End Select

        Return rMemberStatus
    End Function

    ''' <summary>
    ''' 회원 추가
    ''' </summary>
    ''' <param name="strPhoneNumber"></param>
    ''' <returns></returns>
    Public Function fnMemberAdd(Optional strPhoneNumber As String = "") As Boolean
        ' True tells the caller to reload. It is set once the add form returns OK, whatever
        ' happens in the payment form that may follow.
        Dim rReloadTF As Boolean = False
        Try
            Dim dlgMemberAdd As New frmMemberAddFit(strPhoneNumber)
            If dlgMemberAdd.ShowDialog = DialogResult.OK Then
                ' A program key above 0 means a program was chosen while adding, so the payment
                ' form opens at once for the new member's key; with no program the payment step is
                ' skipped.
                If dlgMemberAdd.fnGetMemberProgramKey > 0 Then
                    Dim dlgMemberPaymentAdd As New frmMemberPaymentAdd(dlgMemberAdd.fnGetMemberKey)
                    dlgMemberPaymentAdd.ShowDialog()
                End If
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberAdd", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 수정
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberModify(OwnerForm As Form, intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        ' 0 means no member is selected and -1 marks a non-member. Both are refused before any
        ' form opens, as is a user without the add-member permission flag, which also gates
        ' editing here.
        If intMemberKey = 0 Then
            Call ShowMsg("정보를 수정할 회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf intMemberKey = -1 Then
            Call ShowMsg("비회원은 회원 정보를 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf VARS_PERMIT_MEMBER_ADD_TF = False Then
            Call ShowMsg("회원 정보를 수정할 권한이 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgMemberModify As New frmMemberModify(intMemberKey)
            Dim dlgReturn As DialogResult = dlgMemberModify.ShowDialog
            If dlgReturn = DialogResult.OK Then
                rReloadTF = True
            ElseIf dlgReturn = DialogResult.No Then
                dlgMemberModify.StartPosition = FormStartPosition.Manual
                dlgMemberModify.Owner = OwnerForm
                dlgMemberModify.Show()
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberModify", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 정보
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    Public Sub fnMemberPopup(OwnerForm As Form, intMemberKey As Integer)
        ' Same 0 and -1 checks as editing, but no permission check, since this only displays data.
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf intMemberKey = -1 Then
            Call ShowMsg("비회원은 회원 정보를 확인할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' Shown modeless with the caller as owner, so the info window stays open alongside it
            ' and closes when the owner closes.
            Dim dlgMemberInfo As New frmMemberInfo(intMemberKey)
            dlgMemberInfo.Owner = OwnerForm
            dlgMemberInfo.Show()
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberPopup", ex)
        End Try
    End Sub
    ''' <summary>
    ''' 회원 삭제
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberRemove(intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        Try
            ' The scalar result is discarded; True only means no exception was thrown, not that a
            ' matching row was deleted.
            Call fnGetExecProcScalar(0, "CS_MEMBER_DELETE", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@MemberKey", intMemberKey))
            rReloadTF = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberRemove", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원사진
    ''' </summary>
    ''' <param name="MemberKey">회원키</param>
    ''' <param name="bPhotoTF">사진등록 여부</param>
    ''' <param name="dtPhotoRegDate">사진등록일자</param>
    ''' <returns></returns>
    Public Function fnGetMemberPhoto(MemberKey As Integer, bPhotoTF As Boolean, dtPhotoRegDate As Date) As Image
        Dim rMemberPhoto As Image = Nothing
        Try
            ' The remote address is built from the login user key and member key and ends in the
            ' same m_<key>.jpg name as the local cache file.
            Dim strMemberPhoto As String = Trim("http://photo.example/Service/Gym/member/" & VARS_LOGIN_USER_KEY & "/m_" & MemberKey & ".jpg")
            Dim bDownload As Boolean = False
            ' GetFullPath gives native GDI+ (Image.Save, Image.FromFile) the path without backslashes.
            Dim strPhoto As String = Path.GetFullPath(VARS_PATH & "\Photo\m_" & MemberKey & ".jpg")
            ' Three outcomes: no cached file means download; a cached file older than the
            ' registration date means delete and download; otherwise the cached file is loaded.
            If bPhotoTF = True Then '사진이 있는 경우
                If File.Exists(strPhoto) Then '파일이 있을 때
                    Dim fi As New System.IO.FileInfo(strPhoto)
                    ' Example: a cache file last written at 10:00 with a registration time of
                    ' 11:00 the same day means a newer photo was uploaded, so the cache is
                    ' dropped; a write time equal to or later than the registration keeps it.
                    If fi.LastWriteTime < dtPhotoRegDate Then '최종사진업로드일자 < 등록일자 : 사진이 업데이트되어서 
                        Try
                            ' The read-only flag is cleared first because FileInfo.Delete cannot
                            ' remove a read-only file. Any failure is ignored and the download is
                            ' still attempted.
                            If fi.IsReadOnly Then
                                fi.IsReadOnly = False
                            End If
                            fi.Delete()
                        Catch ex As Exception
                            'DO NOTHING
                        End Try
                        bDownload = True
                    End If
                Else '파일이 없을 때
                    bDownload = True
                End If


                If bDownload = True Then
                    ' A Nothing result means no image came back, so the member's photo flag in the
                    ' database is cleared.
                    rMemberPhoto = fnGetUrlImage(strMemberPhoto)
                    If Not rMemberPhoto Is Nothing Then
                        ' The downloaded image is written to the cache and also returned, so the
                        ' next call with an unchanged registration date reads the local file
                        ' instead.
                        rMemberPhoto.Save(strPhoto, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Else
                        Call sbMemberPhotoStatusUpdate(MemberKey, False)
                    End If
                ElseIf File.Exists(strPhoto) = True Then
                    rMemberPhoto = Image.FromFile(strPhoto)
                Else
                    rMemberPhoto = Nothing
                End If
            Else
                ' With no photo registered, any cached file is removed so an old picture cannot
                ' reappear. Access and IO errors during removal are ignored, and Nothing is
                ' returned either way.
                rMemberPhoto = Nothing
                '사진파일이 존재한다면 삭제
                If File.Exists(strPhoto) = True Then
                    Try
                        File.Delete(strPhoto)
                    Catch ex As UnauthorizedAccessException
                        'NO DO
                    Catch ex As IOException
                        'NO DO
                    End Try
                End If
            End If
        Catch ex As Exception
            ' An exception whose message contains 404 is treated as the remote file being absent,
            ' so the flag is cleared without an error report. Every exception path returns
            ' Nothing.
            If InStr(ex.Message, "404") > 0 Then '파일이 존재하지 않는 경우
                Call sbMemberPhotoStatusUpdate(MemberKey, False)
            Else
                Call fnErrorReport("FUNC_MEMBER:fnGetMemberPhoto", ex, "MemberKey: " & MemberKey)
            End If
            Return Nothing
        End Try
        Return rMemberPhoto
    End Function
    ''' <summary>
    ''' 회원사진 상태업데이트
    ''' </summary>
    ''' <param name="MemberKey"></param>
    Public Sub sbMemberPhotoStatusUpdate(MemberKey As Integer, PhotoTF As Boolean)
        Try
            ' Runs through the select helper and ignores its result; within this module it is
            ' called only with False, after a failed photo fetch.
            Call fnGetExecProcSelect(0, "CS_MEMBER_ETCINFO_UPDATE_PHOTO", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@MemberKey", MemberKey), New SqlParameter("@PhotoTF", PhotoTF))
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:sbMemberPhotoStatusUpdate", ex, "MemberKey: " & MemberKey)
        End Try
    End Sub

    ''' <summary>
    ''' 회원 프로그램 추가
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberProgramAdd(intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        ' Only the empty selection is refused here; -1 is not checked before the program form
        ' opens.
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgProgramAdd As New frmMemberProgramAdd(intMemberKey)
            ' After a program is saved, the payment form always follows, and reload is True
            ' however the payment form closes.
            If dlgProgramAdd.ShowDialog = DialogResult.OK Then
                'NEED MEMBER PAYMENT
                Dim dlgPaymentAdd As New frmMemberPaymentAdd(intMemberKey)
                dlgPaymentAdd.ShowDialog()
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberProgramAdd", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 프로그램 수정
    ''' </summary>
    ''' <returns></returns>
    Public Function fnMemberProgramModify(intMemberKey As Integer, MemberProgramKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        ' Both keys must be set. The member check runs first, so with both at 0 only the member
        ' message appears.
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf MemberProgramKey = 0 Then
            Call ShowMsg("수정할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgFrm As New frmMemberProgramModify(intMemberKey, MemberProgramKey)
            If dlgFrm.ShowDialog = DialogResult.OK Then
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberProgramModify", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 프로그램 양도
    ''' </summary>
    ''' <returns></returns>
    Public Function fnMemberProgramTransfer(intMemberKey As Integer, MemberProgramKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf MemberProgramKey = 0 Then
            Call ShowMsg("양도할 프로그램을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgFrm As New frmMemberProgramTransfer(intMemberKey, MemberProgramKey)
            ' Reload is requested only when the transfer form returns OK; any other close leaves
            ' the list as it was.
            If dlgFrm.ShowDialog = DialogResult.OK Then
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberProgramModify", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 프로그램 삭제
    ''' </summary>
    ''' <param name="intMemberProgramKey"></param>
    ''' <returns></returns>
    Public Function fnMemberProgramRemove(intMemberProgramKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        Try
            ' As with member removal, True means only that the procedure ran without throwing; the
            ' key is passed as @ProgramKey.
            Call fnGetExecProcScalar(0, "CS_MEMBER_PROGRAM_DELETE", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@ProgramKey", intMemberProgramKey))
            rReloadTF = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberProgramRemove", ex)
        End Try
        Return rReloadTF
    End Function

    ''' <summary>
    ''' 회원 납부 내역 추가
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberPaymentAdd(intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgPaymentAdd As New frmMemberPaymentAdd(intMemberKey)
            ' Only an OK close requests a reload, unlike the payment form opened after adding a
            ' member or program, whose result is ignored.
            If dlgPaymentAdd.ShowDialog = DialogResult.OK Then
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberProgramAdd", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 납부 내역 수정
    ''' </summary>
    ''' <param name="MemberKey"></param>
    ''' <param name="MemberPaymentKey"></param>
    ''' <returns></returns>
    Public Function fnMemberPaymentModify(ByVal MemberKey As Integer, ByVal MemberPaymentKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        If MemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        ElseIf MemberPaymentKey = 0 Then
            ' A payment row must be chosen as well as a member before the edit form opens.
            Call ShowMsg("수정할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgPaymentModify As New frmMemberPaymentModify(MemberKey, MemberPaymentKey)
            If dlgPaymentModify.ShowDialog = DialogResult.OK Then
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberPaymentModify", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 납부 내역 삭제
    ''' </summary>
    ''' <param name="MemberPaymentKey"></param>
    ''' <returns></returns>
    Public Function fnMemberPaymentRemove(MemberPaymentKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        Try
            ' The scalar result is ignored, so True reports only that no exception occurred.
            Call fnGetExecProcScalar(0, "CS_MEMBER_PAYMENT_DELETE", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), New SqlParameter("@PaymentKey", MemberPaymentKey))
            rReloadTF = True
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberPaymentRemove", ex)
        End Try
        Return rReloadTF
    End Function

    ''' <summary>
    ''' 회원 환급 추가
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberRefundAdd(intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgMemberRefund As New frmMemberRefund(intMemberKey)
            ' A refund counts as a change only on an OK close, and that triggers the reload.
            If dlgMemberRefund.ShowDialog = DialogResult.OK Then
                rReloadTF = True
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberRefundAdd", ex)
        End Try
        Return rReloadTF
    End Function

    ''' <summary>
    ''' 회원 문자메시지 전송(결제창)
    ''' </summary>
    ''' <param name="OwnerForm"></param>
    ''' <returns></returns>
    Public Function fnMemberSmsSend(OwnerForm As Form, intMemberKey As Integer, strMemberName As String, strMemberMobile As String) As Boolean
        Dim rReloadTF As Boolean = False
        Try
            ' Either a missing key or an empty mobile number blocks the send with one combined
            ' message. The result stays False on every path, so this call never asks the caller to
            ' reload.
            If intMemberKey = 0 Or strMemberMobile.Length = 0 Then
                Call ShowMsg("메시지를 전송할 회원을 선택하여 주세요. 또는 대상 회원의 휴대폰 번호가 없습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
            Dim dlgSmsSend As New frmSmsSend(intMemberKey, strMemberName, strMemberMobile)
            dlgSmsSend.ShowDialog()
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberSmsSend", ex)
        End Try
        Return rReloadTF
    End Function
    ''' <summary>
    ''' 회원 문자메시지 전송
    ''' </summary>
    ''' <param name="OwnerForm"></param>
    ''' <param name="lvSourceList"></param>
    ''' <returns></returns>
    Public Function fnMemberSmsSend(OwnerForm As Form, lvSourceList As RiverControl.RiverLsitView, Optional ByVal blnSmsModeTF As Boolean = False) As Boolean
        Dim rReloadTF As Boolean = False
        Dim intMemberKey As Integer = 0, strMemberName As String = "", strMemberMobile As String = ""
        ' An empty list is refused before any row is read.
        If lvSourceList.Items.Count = 0 Then
            Call ShowMsg("전송 대상 회원이 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            ' Takes the first selected row or, if nothing is selected, the first row in the list,
            ' so a send can target a member the user did not explicitly pick.
            If lvSourceList.SelectedItems.Count > 0 Then
                With fnCtype(lvSourceList.SelectedItems(0).Tag)
                    ' Each field is read only when its code exists on the row's tag. A missing
                    ' code leaves 0 or an empty string, which the check below rejects.
                    If .fnCodeExists("MemberKey") Then intMemberKey = .fnCodeRow("MemberKey")
                    If .fnCodeExists("MemberName") Then strMemberName = .fnCodeRow("MemberName")
                    If .fnCodeExists("Mobile") Then strMemberMobile = .fnCodeRow("Mobile")
                End With
            Else
                With fnCtype(lvSourceList.Items(0).Tag)
                    If .fnCodeExists("MemberKey") Then intMemberKey = .fnCodeRow("MemberKey")
                    If .fnCodeExists("MemberName") Then strMemberName = .fnCodeRow("MemberName")
                    If .fnCodeExists("Mobile") Then strMemberMobile = .fnCodeRow("Mobile")
                End With
            End If
            If intMemberKey = 0 Or strMemberMobile.Length = 0 Then
                Call ShowMsg("메시지를 전송할 회원을 선택하여 주세요. 또는 대상 회원의 휴대폰 번호가 없습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
            Dim dlgSmsSend As New frmSmsSend(intMemberKey, strMemberName, strMemberMobile)
            dlgSmsSend.ShowDialog()
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberSmsSend", ex)
        End Try
        Return rReloadTF
    End Function

    ''' <summary>
    ''' 회원권한 추가/수정
    ''' </summary>
    ''' <param name="intMemberKey"></param>
    ''' <returns></returns>
    Public Function fnMemberAuth(OwnerForm As Form, intMemberKey As Integer) As Boolean
        Dim rReloadTF As Boolean = False
        ' Only the empty selection is refused; unlike editing, a -1 key reaches the authority
        ' form.
        If intMemberKey = 0 Then
            Call ShowMsg("회원을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            Dim dlgMemberAuth As New frmMemberAuth(intMemberKey)
            Dim dlgReturn As DialogResult = dlgMemberAuth.ShowDialog
            If dlgReturn = DialogResult.OK Then
                rReloadTF = True
            ElseIf dlgReturn = DialogResult.No Then
                dlgMemberAuth.StartPosition = FormStartPosition.Manual
                dlgMemberAuth.Owner = OwnerForm
                dlgMemberAuth.Show()
            End If
        Catch ex As Exception
            Call fnErrorReport("FUNC_MEMBER:fnMemberAuth", ex)
        End Try
        Return rReloadTF
    End Function

End Module
