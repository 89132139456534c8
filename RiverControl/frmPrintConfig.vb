''' <summary>
''' Print set-up of RcPrintV2: printer, title and subtitle, orientation, font size and row height
''' in millimetres, the approval boxes with their headers, the three line and header colours, and
''' which list columns to print. Columns of width 0 start unticked. The unticked column indexes
''' come back from fnGetListException joined by ";".
''' </summary>
Public Class frmPrintConfig
    Inherits frmRcDialog

    Private cboPrinter As ComboBox
    Friend txtTitle, txtSubTitle As TextBox
    Friend rdoWidth, rdoHeight As RadioButton
    Friend nudFontSize, nudItemHeight As NumericUpDown
    Friend chkAgreeTable As CheckBox
    ''' <summary>
    ''' Bound 3 gives four boxes, indexes 0 to 3.
    ''' </summary>
    Friend txtAgreeHeader(3) As TextBox
    Friend btnColorOutLine, btnColorInLine, btnColorHeader As Button
    Friend clbColumns As CheckedListBox

    Public Sub New(strTitle As String, strSubTitle As String, blnWayWidthTF As Boolean, lvList As ListView)
        sbSetForm("인쇄 설정", Nothing, 520, 380)

        fnAddLabel("프린터", 12, 16, 70, 20)
        cboPrinter = New ComboBox With {.Location = New Point(86, 12), .Size = New Size(200, 23)}
        Controls.Add(cboPrinter)
        ' The list is filled by frmTranReceiptConfig's helper, and fnGetPrinter reads the choice
        ' back through the same class.
        frmTranReceiptConfig.sbFillPrinters(cboPrinter)

        fnAddLabel("제목", 12, 48, 70, 20)
        txtTitle = fnAddTextBox(86, 44, 200)
        txtTitle.Text = strTitle
        fnAddLabel("부제목", 12, 80, 70, 20)
        txtSubTitle = fnAddTextBox(86, 76, 200)
        txtSubTitle.Text = strSubTitle

        fnAddLabel("용지 방향", 12, 112, 70, 20)
        ' Exactly one of the pair starts checked, and as radio buttons on the same form they stay
        ' mutually exclusive; fnGetWayWidth reads only rdoWidth.
        rdoWidth = New RadioButton With {.Text = "가로", .Location = New Point(86, 110), .Size = New Size(60, 22), .Checked = blnWayWidthTF}
        rdoHeight = New RadioButton With {.Text = "세로", .Location = New Point(150, 110), .Size = New Size(60, 22), .Checked = Not blnWayWidthTF}
        Controls.AddRange({rdoWidth, rdoHeight})

        fnAddLabel("글자 크기", 12, 144, 70, 20)
        ' Font size runs from 5 to 20 in steps of 0.5 and starts at 8.
        nudFontSize = New NumericUpDown With {.Location = New Point(86, 140), .Size = New Size(60, 23), .Minimum = 5, .Maximum = 20, .DecimalPlaces = 1, .Increment = 0.5D, .Value = 8}
        fnAddLabel("줄 높이(mm)", 152, 144, 76, 20)
        ' Row height is in millimetres, from 4 to 30 in steps of 0.5, and starts at 8.
        nudItemHeight = New NumericUpDown With {.Location = New Point(230, 140), .Size = New Size(56, 23), .Minimum = 4, .Maximum = 30, .DecimalPlaces = 1, .Increment = 0.5D, .Value = 8}
        Controls.AddRange({nudFontSize, nudItemHeight})

        chkAgreeTable = New CheckBox With {.Text = "결재란 출력", .Location = New Point(12, 176), .Size = New Size(120, 22)}
        Controls.Add(chkAgreeTable)
        ' The fourth header starts empty, so three approval boxes are set up by default.
        Dim arrHeader As String() = {"담당", "검토", "승인", ""}
        For i As Integer = 0 To 3
            ' Boxes sit 70 px apart with width 64: x is 12, 82, 152 and 222.
            txtAgreeHeader(i) = fnAddTextBox(12 + i * 70, 202, 64)
            txtAgreeHeader(i).Text = arrHeader(i)
        Next

        fnAddLabel("색상", 12, 244, 70, 20)
        ' Colour buttons step 68 px with width 64 (86, 154, 222) on the fixed row y = 240 set in
        ' fnAddColorButton.
        btnColorOutLine = fnAddColorButton("바깥선", 86, Color.Black)
        btnColorInLine = fnAddColorButton("안쪽선", 154, Color.Black)
        btnColorHeader = fnAddColorButton("머리글", 222, Color.WhiteSmoke)

        fnAddLabel("출력할 항목", 304, 16, 200, 20)
        ' CheckOnClick toggles a tick with one click instead of select-then-click.
        clbColumns = New CheckedListBox With {.Location = New Point(304, 40), .Size = New Size(204, 280), .CheckOnClick = True, .IntegralHeight = False}
        Controls.Add(clbColumns)
        For Each col As ColumnHeader In lvList.Columns
            ' Items are added in column order, so an item's index equals its column index, which
            ' fnGetListException relies on; width 0 (hidden) columns start unticked.
            clbColumns.Items.Add(col.Text, col.Width > 0)
        Next

        Dim btnOk As RiverButton = fnAddButton("확인", 332, 340, 84)
        AddHandler btnOk.Click, AddressOf btnOk_Click
        AcceptButton = btnOk
        CancelButton = fnAddButton("취소", 424, 340, 84, DialogResult.Cancel)
    End Sub

    Private Function fnAddColorButton(strText As String, x As Integer, colValue As Color) As Button
        Dim btn As New Button With {.Text = strText, .Location = New Point(x, 240), .Size = New Size(64, 26), .FlatStyle = FlatStyle.Flat, .BackColor = colValue}
        ' Text colour follows brightness: Black (0) gets white text, WhiteSmoke (about 0.96) gets
        ' black.
        btn.ForeColor = If(colValue.GetBrightness < 0.5, Color.White, Color.Black)
        AddHandler btn.Click, AddressOf btnColor_Click
        Controls.Add(btn)
        Return btn
    End Function

    Private Sub btnColor_Click(sender As Object, e As EventArgs)
        Dim btn As Button = CType(sender, Button)
        ' The picker opens on the button's current colour and is disposed after use.
        Using dlg As New ColorDialog With {.Color = btn.BackColor}
            ' Cancelling the picker leaves the button unchanged.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                btn.BackColor = dlg.Color
                btn.ForeColor = If(dlg.Color.GetBrightness < 0.5, Color.White, Color.Black)
            End If
        End Using
    End Sub

    ''' <summary>At least one column has to be printed, since RcPrintV2 spreads the page over them.</summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs)
        If clbColumns.CheckedItems.Count = 0 Then
            MsgBox("출력할 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            ' The dialog stays open so the user can tick a column.
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

    Public Function fnGetPrinter() As String
        ' The printer name is read back by the same helper class that filled the list.
        Return frmTranReceiptConfig.fnGetPrinterName(cboPrinter)
    End Function

    Public Function fnGetPrintTitle() As String
        Return txtTitle.Text
    End Function

    Public Function fnGetPrintSubTitle() As String
        Return txtSubTitle.Text
    End Function

    Public Function fnGetWayWidth() As Boolean
        Return rdoWidth.Checked
    End Function

    Public Function fnGetFontSize() As Single
        ' The Decimal value is narrowed to Single, e.g. 8.5D becomes 8.5F.
        Return CSng(nudFontSize.Value)
    End Function

    Public Function fnGetItemHeight() As Single
        Return CSng(nudItemHeight.Value)
    End Function

    Public Function fnGetAgreeTableTF() As Boolean
        Return chkAgreeTable.Checked
    End Function

    ''' <summary>
    ''' The chosen colours are held only as the buttons' BackColor, so these getters read them from
    ''' there.
    ''' </summary>
    Public Function fnGetColorOutine() As Color
        Return btnColorOutLine.BackColor
    End Function

    Public Function fnGetColorInine() As Color
        Return btnColorInLine.BackColor
    End Function

    Public Function fnGetColorHeader() As Color
        Return btnColorHeader.BackColor
    End Function

    ''' <summary>Empty headers stay in the array; RcPrintV2 gives them no box.</summary>
    Public Function fnGetAgreeTableHeader() As String()
        ' Always four entries, trimmed, in box order.
        Return txtAgreeHeader.Select(Function(t) t.Text.Trim).ToArray
    End Function

    ''' <summary>The indexes of the unticked columns, e.g. "0;3", or "" when every column prints.</summary>
    Public Function fnGetListException() As String
        Dim arrIndex As New List(Of String)
        For i As Integer = 0 To clbColumns.Items.Count - 1
            ' Indexes follow item order, which matches lvList.Columns as added in the constructor.
            If Not clbColumns.GetItemChecked(i) Then arrIndex.Add(i.ToString)
        Next
        Return String.Join(";", arrIndex)
    End Function
End Class
