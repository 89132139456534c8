Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

#Region " ControlTools - Summary "

#Region " btnMemberPointExcel "                     '회원 정보 - 포인트 : 목록 엑셀 변환
    Private Sub btnMemberPointExcel_Click(sender As Object, e As EventArgs) Handles btnMemberPointExcel.Click
        ' The exported file name is the member name shown on screen plus a list suffix. If no
        ' member is loaded, the name part is empty.
        RcExcel.fnExcelOutput(lvMemberInfoPoint, txtMemberName.Text & "_포인트", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub
#End Region

#Region " btnMemberPointPrint "                     '회원 정보 - 포인트 : 프린트
    Private Sub btnMemberPointPrint_Click(sender As Object, e As EventArgs) Handles btnMemberPointPrint.Click
        'Print Output
        Dim PrintObj As New RcPrint("포인트", "", lvMemberInfoPoint.Items.Count & "건", False, VARS_LOGIN_COMPANY_TITLE, lvMemberInfoPoint, 28)
        PrintObj.sbPrintDocument()
    End Sub
#End Region

#End Region

#Region " ControlTools - Sms "

#Region " dtpMemberSmsDate_DateValueChanged "       '회원 정보 - 문자 : 날짜 변경시 업데이트
    Private Sub dtpMemberSmsDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberSmsDate.DateValueChanged
        ' A date change reloads the whole detail panel, not only the text message list.
        update_info_detail()
    End Sub
#End Region

#Region " btnMemberSmsDetail "                      '회원 정보 - 문자 : 상세 내용 보기 버튼 클릭시
    Private Sub btnSmsDetail_Click(sender As Object, e As EventArgs) Handles btnMemberSmsDetail.Click
        sbSmsDetail()
    End Sub
#End Region

#Region " lvMemberInfoSms : DoubleClick "           '회원 정보 - 문자 : 리스트 뷰 클릭시 상세 페이지 전송 작업
    Private Sub lvSms_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoSms.DoubleClick
        sbSmsDetail()
    End Sub
#End Region

#Region " sbSmsDetail "                             '회원 정보 - 문자 : 상세 문자 내용 표시 함수
    Private Sub sbSmsDetail()
        Dim lvItemData As ListViewItem
        Dim intSmsKey As Integer

        '리스트 뷰 내용 확인 : 1row만 체크함.
        If lvMemberInfoSms.SelectedItems.Count = 0 Then
            ShowMsg("SMS 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' With several rows selected, only the first selected row is shown.
            lvItemData = lvMemberInfoSms.SelectedItems(0)
        End If

        '입력된 값 대입
        intSmsKey = RcCode.fnCtype(lvItemData.Tag).fnCode("Idx")

        '기본 입력 조건 확인 후 상세 문자 내역 확인 창 출력
        Try
            ' Only the start date is passed, as six characters: a four-digit year followed by a
            ' two-digit month. If the search range spans several months, only the starting month
            ' reaches the detail form.
            Dim DetailView As New frmSmsDetail(intSmsKey, Format(dtpMemberSmsDate.fnGetStartDate, "yyyyMM"))
            DetailView.ShowDialog()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub
#End Region

#Region " btnMemberSmsExcel_Click "                 '회원 정보 - 문자 : 목록 엑셀 변환
    Private Sub btnMemberSmsExcel_Click(sender As Object, e As EventArgs) Handles btnMemberSmsExcel.Click
        RcExcel.fnExcelOutput(lvMemberInfoSms, txtMemberName.Text & "_문자", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub
#End Region

#Region " btnMemberSmsPrint_Click "                 '회원 정보 - 문자 : 리스트 뷰 프린트 버튼 클릭시
    Private Sub btnMemberSmsPrint_Click(sender As Object, e As EventArgs) Handles btnMemberSmsPrint.Click
        Dim PrintObj As New RcPrint("문자", "", lvMemberInfoSms.Items.Count & "건", False, VARS_LOGIN_COMPANY_TITLE, lvMemberInfoSms, 28)
        PrintObj.sbPrintDocument()
    End Sub
#End Region

#End Region

#Region " ControlTools - Talk "

#Region " dtpMemberInfoTalk_DateValueChanged "      ' 회원 정보 - 카카오톡 : 날짜 변환시 업데이트
    Private Sub dtpMemberInfoTalk_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberInfoTalk.DateValueChanged
        ' As with text messages, the whole detail panel is reloaded.
        update_info_detail()
    End Sub
#End Region

#Region " lvMemberInfoTalk_DoubleClick "            '회원 정보 - 카카오톡 : 리스트 뷰 클릭시 상세 페이지 출력
    Private Sub lvMemberInfoTalk_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoTalk.DoubleClick
        sbTalkDetail()
    End Sub
#End Region

#Region " btnMemberTalkDetail_Click "               ' 회원 정보 - 카카오톡 : 상세 클릭시 상세 페이지 출력
    Private Sub btnMemberTalkDetail_Click(sender As Object, e As EventArgs) Handles btnMemberTalkDetail.Click
        sbTalkDetail()
    End Sub
#End Region

#Region " sbTalkDetail "                            ' 회원 정보 - 카카오톡 : 리스트뷰에서 선택된 항목에 대한 상세 전송 결과 출력
    Private Sub sbTalkDetail()
        '리스트 뷰 내용 확인 : 1row만 체크함.
        If lvMemberInfoTalk.SelectedItems.Count = 0 Then
            ShowMsg("카카오톡 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' With several rows selected, only the first is used. Its Tag must hold an "Idx" code.
        Dim intTalkKey As Integer = RcCode.fnCtype(lvMemberInfoTalk.SelectedItems.Item(0).Tag).fnCode("Idx")

        '기본 입력 조건 확인 후 상세 문자 내역 확인 창 출력
        Try
            ' As with text messages, only the month of the range start is passed, in yyyyMM form.
            Dim DetailView As New frmTalkDetail(intTalkKey, Format(dtpMemberInfoTalk.fnGetStartDate, "yyyyMM"))
            DetailView.ShowDialog()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub
#End Region

#Region " btnMemberTalkExcel "                      ' 회원 정보 - 카카오톡 : 리스트 엑셀 변환
    Private Sub btnMemberTalkExcel_Click(sender As Object, e As EventArgs) Handles btnMemberTalkExcel.Click
        RcExcel.fnExcelOutput(lvMemberInfoTalk, txtMemberName.Text & "_카카오톡", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub
#End Region

#Region " btnMemberTalkPrint_Click "                ' 회원 정보 - 카카오톡 : 리스트 프린트
    Private Sub btnMemberTalkPrint_Click(sender As Object, e As EventArgs) Handles btnMemberTalkPrint.Click
        ' The print header carries the member name and the printable date range of the talk
        ' search.
        Dim PrintObj As New RcPrintV2(lvMemberInfoTalk, "카카오톡", txtMemberName.Text, dtpMemberInfoTalk.fnGetPrintDate, "", lvMemberInfoTalk.Items.Count & "건", VARS_LOGIN_COMPANY_TITLE, True)
        PrintObj.sbPrintDocument()
    End Sub
#End Region

#End Region

#Region " ControlTools - Call "

#Region " lvMemberCall_SelectedIndexChanged "       '회원 정보 - 통화 : 리스트 뷰 클릭시 변수에 데이터키 값 대입
    Private Sub lvMemberCall_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberInfoCall.SelectedIndexChanged
        If lvMemberInfoCall.SelectedItems.Count = 0 Then
            ' Clearing the key when nothing is selected stops the modify action from opening a
            ' call record that was deselected.
            intMemberDataKey = 0
            Exit Sub
        End If

        Try
            '클릭된 항목의 통화 테이블 데이터 Key값 대입
            intMemberDataKey = RcCode.fnCtype(lvMemberInfoCall.SelectedItems(0).Tag).fnCodeRow("CallKey")

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub
#End Region

#Region " dtpMemberCallDate_DateValueChanged "      '회원 정보 - 통화 : 날짜 변환시 업데이트
    Private Sub dtpMemberCallDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberCallDate.DateValueChanged
        update_info_detail()
    End Sub
#End Region

#Region " btnMemberCallModify_Click "               '회원 정보 - 통화 : 수정 버튼 클릭시
    Private Sub btnMemberCallModify_Click(sender As Object, e As EventArgs) Handles btnMemberCallModify.Click
        sbMemberCallModify()
    End Sub
#End Region

#Region " lvMemberCall_DoubleClick "                '회원 정보 - 통화 : 더블 클릭 수정
    Private Sub lvMemberCall_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberInfoCall.DoubleClick
        sbMemberCallModify()
    End Sub
#End Region

#Region " sbMemberCallModify "                      '회원 정보 - 통화 : 수정 함수
    Private Sub sbMemberCallModify()
        ' A key of 0 means no call row is selected.
        If intMemberDataKey = 0 Then
            ShowMsg("수정할 통화 목록을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim frmMemberCall As New frmMemberCallModify(intMemberKey, intMemberDataKey)
        ' The list is reloaded only when the dialog returns OK, so cancelling leaves it unchanged.
        If frmMemberCall.ShowDialog() = DialogResult.OK Then
            '수정시 리스트 새로고침
            update_info_detail()
        End If
    End Sub
#End Region


#Region " btnMemberCallExcel_Click "                '회원 정보 - 통화 : 목록 엑셀 변환
    Private Sub btnMemberCallExcel_Click(sender As Object, e As EventArgs) Handles btnMemberCallExcel.Click
        RcExcel.fnExcelOutput(lvMemberInfoCall, txtMemberName.Text & "_통화", My.Settings.CONFIG_EXCEL_CODEPAGE)
    End Sub
#End Region

#Region " btnMemberCallPrint_Click "                ' 회원 정보 - 통화 : 리스트 프린트
    Private Sub btnMemberCallPrint_Click(sender As Object, e As EventArgs) Handles btnMemberCallPrint.Click
        ' The call print uses the same layout as the talk print, with the call search's date
        ' range.
        Dim PrintObj As New RcPrintV2(lvMemberInfoCall, "통화", txtMemberName.Text, dtpMemberCallDate.fnGetPrintDate, "", lvMemberInfoCall.Items.Count & "건", VARS_LOGIN_COMPANY_TITLE, True)
        PrintObj.sbPrintDocument()
    End Sub
#End Region

#End Region

#Region " ControlTools - Attend "

#Region " rsAttendView_CheckedChanged "            '회원 정보 - 출석 : 캘린더 뷰에서 리스트 뷰 변환 및 출석 상태 변경 기능 활성화/비활성화
    ''' <summary>
    ''' When the switch is checked, the list view and status bar are shown. When it is unchecked,
    ''' the calendar is shown instead. Modify and remove follow the list, so attendance can only be
    ''' edited in list form.
    ''' </summary>
    Private Sub rsAttendView_CheckedChanged() Handles rsAttendView.CheckedChanged
        '선택된 사항 변환
        calMemberAttend.Visible = Not rsAttendView.Checked   '캘린더 뷰
        stMemberInfoAttend.Visible = rsAttendView.Checked   '상태바
        lvMemberInfoAttend.Visible = rsAttendView.Checked   '리스트 뷰
        btnMemberAttendModify.Enabled = rsAttendView.Checked    '수정 버튼 : 리스트형에서만 가능
        btnMemberAttendRemove.Enabled = rsAttendView.Checked    '삭제 버튼 : 리스트형에서만 가능
        ' Switching views reloads the detail data so the newly shown control is filled.
        update_info_detail()    '리스트 업데이트
    End Sub
#End Region

#End Region

#Region " ControlTools - Change Panel Size "

#Region " SplitterMoved "                           '상세 정보 구분선 조절시 프로그램 설정 값 저장
    Private Sub Splitter2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Splitter2.SplitterMoved
        '폼 로딩 중일때는 실행 금지 : 시스템 설정이 바뀌며 폼 크기가 변하는데, 그 때마다 실행시키면, 설정창으로 알아서 변경됨
        If FORM_LOAD_COMPLETE_TF Then
            'Session Setting Change : Save
            My.Settings.CONFIG_MEMBERINFO_BASE_SIZE = pnlBase.Size.Height
            ' Only the base panel height is stored. Width follows the layout.
            My.Settings.Save()
        End If
    End Sub
#End Region

#End Region

#Region " ControlTools - Cursor "

#Region " MouseEnter / MouseLeave "
    Private Sub pnlSummaryProgram_MouseEnter(sender As Object, e As EventArgs) Handles _
        lblSummaryProgram.MouseEnter, pnlSummaryProgram.MouseEnter
        lblSummaryProgram.BackColor = Color.SteelBlue
    End Sub
    Private Sub pnlSummaryProgram_MouseLeave(sender As Object, e As EventArgs) Handles _
        lblSummaryProgram.MouseLeave, pnlSummaryProgram.MouseLeave
        lblSummaryProgram.BackColor = Color.DimGray
    End Sub

    Private Sub pnlSummaryAttend_MouseEnter(sender As Object, e As EventArgs) Handles _
        lblSummaryAttend.MouseEnter, pnlSummaryAttend.MouseEnter
        lblSummaryAttend.BackColor = Color.SteelBlue
    End Sub
    Private Sub pnlSummaryAttend_MouseLeave(sender As Object, e As EventArgs) Handles _
        lblSummaryAttend.MouseLeave, pnlSummaryAttend.MouseLeave
        lblSummaryAttend.BackColor = Color.DimGray
    End Sub

    Private Sub pnlSummaryCoaching_MouseEnter(sender As Object, e As EventArgs) Handles _
        lblSummaryCoaching.MouseEnter, pnlSummaryCoaching.MouseEnter
        lblSummaryCoaching.BackColor = Color.SteelBlue
    End Sub
    Private Sub pnlSummaryCoaching_MouseLeave(sender As Object, e As EventArgs) Handles _
        lblSummaryCoaching.MouseLeave, pnlSummaryCoaching.MouseLeave
        lblSummaryCoaching.BackColor = Color.DimGray
    End Sub
#End Region

#End Region

#Region " ControlTools - Memo "

#Region " GotFocus "                                'Control : 메모 클릭시, 메모 수정 패널 생성
    Private Sub txtMemberMemo_GotFocus(sender As Object, e As EventArgs) Handles txtMemberMemo.GotFocus
        '유저가 선택한 상황이 아닐 수도 있음. 함수 내에서 호출할때는 회원 번호가 사라진 시점에서 걸리기때문에, 정지
        If intMemberKey = 0 Then Exit Sub

        'Control Font - Reset
        txtMemberMemo.Font = New Font(txtMemberMemo.Font.Name, txtMemberMemo.Font.Size)

        '메모 수정 패널 표시
        pnlMemberMemo.Location = New Point(16, 192)
        ' Expanded layout: width 440 and height 48 less than the modify panel, placed inside it at
        ' (16, 192).
        pnlMemberMemo.Size = New Size(440, pnlMemberMemoModify.Size.Height - 48)
        pnlMemberMemoModify.Visible = True
    End Sub
#End Region

#Region " Leave "                                   'Control : 메모 포커스 소실시, 메모 수정 패널 제거, 단, 저장 버튼 클릭시 예외처리 숙지
    Private Sub txtMemberMemo_Leave(sender As Object, e As EventArgs) Handles txtMemberMemo.Leave, btnMemoSave.Leave
        '회원을 선택한 상황에서, 저장 버튼 클릭시 이벤트 중첩을 해결하기 위한 조건문 설정
        If intMemberKey > 0 Then

            ' Leaving the memo for the save button, or focus coming straight back to the memo,
            ' must not collapse the panel. Otherwise the save button would be hidden before its
            ' click could run. Where focus goes is the form's innermost active control: under Mono
            ' the control being left still reports Focused while Leave runs.
            Dim ctlNext As Control = Me.ParentForm.ActiveControl
            Do While TypeOf ctlNext Is ContainerControl AndAlso CType(ctlNext, ContainerControl).ActiveControl IsNot Nothing
                ctlNext = CType(ctlNext, ContainerControl).ActiveControl
            Loop
            If Not (ctlNext Is btnMemoSave Or ctlNext Is txtMemberMemo) Then

                '수정한 내용을 저장하고, 포커스가 소실 한것이라면, 초기화 후 숨기고
                If blnMemberMemoModifyTF = True Then
                    ' Answering No keeps the typed text and leaves the modified flag set. This
                    ' handler never clears it, so the next Leave asks again.
                    If ShowMsg("회원 메모가 변경되었습니다. 수정된 메모를 저장하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
                        '저장 버튼 클릭 이벤트 발생
                        btnMemoSave.PerformClick()
                    End If
                End If

            Else
                Exit Sub
            End If
        End If

        'Control Font - Reset
        txtMemberMemo.Font = New Font(txtMemberMemo.Font.Name, txtMemberMemo.Font.Size)

        '수정 패널 표시 - Invisible
        pnlMemberMemo.Location = New Point(8, 184)
        ' Collapsed layout: width 192 and the full height of the modify panel, back at (8, 184).
        pnlMemberMemo.Size = New Size(192, pnlMemberMemoModify.Size.Height)
        pnlMemberMemoModify.Visible = False
    End Sub
#End Region

#Region " TextChanged "                             'Control : 회원과 메모가 연동되면, 초기 로딩시 변경 사항 있음으로 체크되는 문제 해결하기 위한 조건
    Private Sub txtMemberMemo_TextChanged(sender As Object, e As EventArgs) Handles txtMemberMemo.TextChanged
        '회원을 선택한 상황에서, 초기값이 입력되지 않았을때만 변경 사항 기록
        If intMemberKey = 0 Then Exit Sub

        ' Only the first change of an edit session updates the status text and colors. Later
        ' keystrokes find the flag already True and do nothing.
        If blnMemberMemoModifyTF = False Then
            blnMemberMemoModifyTF = True
            txtMemoStatus.Text = "(수정중)"
            txtMemoStatus.ForeColor = Color.OrangeRed

            '메모 패널 색상 변경
            pnlMemberMemo.fnSetOutLineColor = Color.Crimson

            'Picture Box Repaint
            pnlMemberMemo.Invalidate()

            '메모 수정 패널 색상 변경
            pnlMemberMemoModify.fnSetOutLineColor = Color.Crimson
            pnlMemberMemoModify.fnSetGradientColor = Color.LavenderBlush

        End If
    End Sub

#End Region

#End Region

    Public Delegate Sub MemberPhoneCallEventHandler(intMemberKey As Integer, strPhoneNumber As String)

End Class
