Imports RiverControl

Public Class frmKsNetPrinterBuy

    ''' <summary>
    ''' Holds the price of the chosen option, taken from the selected combo item's key; the
    ''' selection-change handler overwrites it, so the 220000 start value does not outlast a
    ''' selection change.
    ''' </summary>
    Private intPayPrice As Integer = 220000
    Private strPayOption As String = ""

    Private Sub frmConfigSmsRecharge_Load(sender As Object, e As EventArgs) Handles Me.Load
        '콤보박스 초기화
        cboOptionDiv.Items.Add(New RcCode("옵션 선택", 0))
        ' Each item's key is its price; key 0 marks the placeholder that validation rejects.
        cboOptionDiv.Items.Add(New RcCode("자가 설치 (택배 배송)", 220000))
        ' Starts on the placeholder, so OK is refused until a real option is picked.
        cboOptionDiv.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Read by the caller after the dialog returns OK, together with fnGetPayOption.
    ''' </summary>
    Public Function fnGetPayPrice() As Integer
        fnGetPayPrice = intPayPrice

    End Function

    Public Function fnGetPayOption() As String
        fnGetPayOption = strPayOption

    End Function

    Private Function fnFormValidCheck() As Boolean
        '-------------------------------------------------------------
        ' 폼 체크
        '-------------------------------------------------------------

        pnlMain.Enabled = False
        ' Controls are locked here but never unlocked in this function; btnOk_Click re-enables
        ' them on both the failure and success paths.
        btnOk.Enabled = False
        btnCancel.Enabled = False


        '옵션 선택을 체크한다.
        If cboOptionDiv.fnGetSelectedKey() = 0 Then
            ShowMsg("옵션을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '------------------------------------------------------------
        ' 확인 버튼 클릭이벤트
        '------------------------------------------------------------

        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If


        Try
            Me.Cursor = Cursors.WaitCursor

            ' Assigning DialogResult closes a modal dialog and hands OK back to the ShowDialog
            ' caller.
            DialogResult = DialogResult.OK

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Runs even when an error was reported, so the form is never left locked.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cboOptionDiv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOptionDiv.SelectedIndexChanged
        '------------------------------------------------------------
        ' 옵션 선택 콤보 선택 시 금액 변경됨.
        '------------------------------------------------------------
        intPayPrice = cboOptionDiv.fnGetSelectedKey()
        ' Kept in step with the price so both getters describe the same selection.
        strPayOption = cboOptionDiv.fnGetSelectedText()

        txtPayPrice.Text = RcUserLib.fnFormatComma(CStr(intPayPrice)) & "원"
    End Sub

End Class
