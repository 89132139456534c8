' Extends a TextBox with optional numeric-only input, comma formatting, Enter handling, focus
' colors, a grey placeholder and two helper labels. The flag fields set through the properties
' drive OnKeyPress, which filters characters, and OnKeyDown, which handles paste and Enter-to-Tab.
' OnGotFocus removes comma formatting for editing and places lblClear and lblOpenForm on the
' parent beside the box. OnKeyPress then shows or hides lblClear by text length, and OnLeave hides
' both labels and reapplies comma formatting. WndProc paints the placeholder after each paint
' message, and the label clicks clear the text or show it in a separate form.
Imports System.ComponentModel

<DefaultEvent("KeyEnter")>
<ToolboxBitmap(GetType(TextBox))>
Partial Public Class RiverTextBox
    Inherits TextBox

    ''' <summary>
    ''' Raised from OnKeyPress for every Enter key, in numeric mode or not, before the key is
    ''' swallowed.
    ''' </summary>
    Public Shadows Event KeyEnter(ByVal sender As Object, ByVal e As EventArgs) 'TextBox에 Enter Key만들기

    Private blnOnlyNumberTF As Boolean = False
    Private blnCommaSeparateTF As Boolean = False
    Private blnDecimalPointTF As Boolean = False
    Private blnMinusTF As Boolean = False
    Private blnPlusTF As Boolean = False
    Private blnEnterToTabTF As Boolean = False
    Private strDefaultText As String = ""

    ''' <summary>
    ''' Restored as ForeColor when ReadOnly is switched off, and overwritten with the current
    ''' ForeColor when it is switched on.
    ''' </summary>
    Private colBackupForeColor As Color = Color.Black
    ''' <summary>
    ''' Used as the background on leave only when automatic focus coloring is off.
    ''' </summary>
    Private colBackupBackColor As Color = Color.White
    Private blnAutoBackColorTF As Boolean = True

    Public Sub New()
        'Designer 파일에 구현되어 있는 정보를 적용합니다.
        InitializeComponent()
    End Sub

#Region " 속성 "
    Public Property SetEnterToTabTF As Boolean
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal value As Boolean)
            blnEnterToTabTF = value
        End Set
    End Property

    Public Property SetInputNumber As Boolean
        Get
            Return blnOnlyNumberTF
        End Get
        Set(ByVal value As Boolean)
            ' Turning the IME off keeps composed input from getting past the character filter.
            ' OnGotFocus never resets ImeMode while numeric mode is on, except for the name-based
            ' Alpha case.
            If value Then
                Me.ImeMode = Windows.Forms.ImeMode.Disable
            Else
                Me.ImeMode = Windows.Forms.ImeMode.Inherit
            End If
            blnOnlyNumberTF = value
        End Set
    End Property
    ''' <summary>
    ''' 숫자, 쉼표 입력
    ''' </summary>
    Public Property SetInputAutoComma As Boolean
        Get
            Return blnCommaSeparateTF
        End Get
        Set(ByVal value As Boolean)
            blnCommaSeparateTF = value
        End Set
    End Property
    ''' <summary>
    ''' 숫자, 쉼표, 소숫점 입력
    ''' </summary>
    Public Property SetInputDecimalPoint As Boolean
        Get
            Return blnDecimalPointTF
        End Get
        Set(ByVal value As Boolean)
            blnDecimalPointTF = value
        End Set
    End Property
    Public Property SetInputMinus As Boolean
        Get
            Return blnMinusTF
        End Get
        Set(ByVal value As Boolean)
            blnMinusTF = value
        End Set
    End Property
    Public Property SetInputPlus As Boolean
        Get
            Return blnPlusTF
        End Get
        Set(ByVal value As Boolean)
            blnPlusTF = value
        End Set
    End Property

    Public Property SetForeColor As Color
        Get
            Return colBackupForeColor
        End Get
        Set(ByVal value As Color)
            colBackupForeColor = value
            Me.ForeColor = value
        End Set
    End Property
    Public Property SetBackColor As Color
        Get
            Return colBackupBackColor
        End Get
        Set(ByVal value As Color)
            colBackupBackColor = value
            Me.BackColor = value
        End Set
    End Property

    Public Property SetBackColorChange As Boolean
        Get
            Return blnAutoBackColorTF
        End Get
        Set(ByVal value As Boolean)
            blnAutoBackColorTF = value
        End Set
    End Property
    ''' <summary>
    ''' String 으로 변환된 숫자(계산용)   
    ''' </summary>
    Public ReadOnly Property GetMoneyValue As String
        Get
            Dim strVal As String
            strVal = Me.Text
            strVal = strVal.Replace("?", "").Replace(",", "").Replace(" ", "").Trim
            If strVal.Length = 0 Then
                Return 0
            Else
                If IsNumeric(strVal) Then
                    Return strVal
                Else
                    Return 0
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Val yields a Double, and the implicit conversion to Integer rounds to even. "12.5" gives 12,
    ''' and "1,234.6" gives 1235.
    ''' </summary>
    Public ReadOnly Property GetMoneyValueInt As Integer
        Get
            Dim strVal As String
            strVal = Me.Text
            strVal = strVal.Replace("?", "").Replace(",", "").Replace(" ", "").Trim
            If strVal.Length = 0 Then
                Return 0
            Else
                If IsNumeric(strVal) Then
                    Return Val(strVal)
                Else
                    Return 0
                End If
            End If
        End Get
    End Property

    Public WriteOnly Property SetMoneyValue As String
        Set(ByVal value As String)
            ' Formats only when numeric and comma modes are both on. Only the part before the
            ' first "." goes through fnFormatComma, and only the first fractional part is kept.
            ' "1234.5" becomes fnFormatComma("1234") & ".5", with "+" in front when plus is
            ' allowed.
            If blnOnlyNumberTF Then
                If blnCommaSeparateTF Then
                    If value.Length = 0 Then
                        Me.Text = ""
                    Else
                        If value.Split(".").Length = 1 Then
                            Me.Text = IIf(blnPlusTF, "+", "") & RcUserLib.fnFormatComma(value)
                        Else
                            Me.Text = IIf(blnPlusTF, "+", "") & RcUserLib.fnFormatComma(value.Split(".")(0)) & "." & _
                                        value.Split(".")(1)
                        End If
                    End If
                Else
                    Me.Text = value
                End If
            Else
                Me.Text = value
            End If
        End Set
    End Property
    Public ReadOnly Property GetNumber As Integer
        Get
            Dim strNum As String = ""
            Dim intTmp As Integer = 0

            ' Text is passed through fnFormatInteger and accepted only if IsNumeric agrees;
            ' otherwise the result is 0.
            strNum = RcUserLib.fnFormatInteger(Me.Text)
            If IsNumeric(strNum) Then
                intTmp = CInt(strNum)
            Else
                intTmp = 0
            End If

            Return intTmp
        End Get
    End Property

    Public WriteOnly Property SetNumber As Integer
        Set(ByVal value As Integer)
            If blnOnlyNumberTF Then
                If blnCommaSeparateTF Then
                    If value.ToString.Length = 0 Then
                        Me.Text = "0"
                    Else
                        If value.ToString.Split(".").Length = 1 Then
                            Me.Text = IIf(blnPlusTF, "+", "") & RcUserLib.fnFormatComma(value)
                        Else
                            Me.Text = IIf(blnPlusTF, "+", "") & RcUserLib.fnFormatComma(value) & "." & _
                                        value.ToString.Split(".")(1).Length
                        End If
                    End If
                Else
                    Me.Text = value
                End If
            Else
                Me.Text = value
            End If
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            ' Both getter and setter trim. Every Me.Text length check in this class therefore
            ' ignores surrounding spaces.
            Return MyBase.Text.Trim
        End Get
        Set(value As String)
            value = value.Trim
            MyBase.Text = value
            ' Moves the caret after the last character, so programmatic changes, such as the paste
            ' cleanup, leave the cursor at the end.
            If Me.Text.Length > 0 Then Me.SelectionStart = Me.Text.Length + 1 '커서 가장 뒤로 이동
        End Set
    End Property
    Public Property TextDefault As String
        Get
            Return strDefaultText
        End Get
        Set(value As String)
            ' Drawn in grey by WndProc only while the trimmed Text is empty.
            strDefaultText = value
        End Set
    End Property
    Public ReadOnly Property TextByteLength As Integer
        Get
            ' Counts bytes of the untrimmed text in Encoding.Default. The result depends on that
            ' encoding, not on the number of characters.
            Return System.Text.Encoding.Default.GetByteCount(MyBase.Text)
        End Get
    End Property
#End Region
    
    
    ''' <summary>
    ''' Kept between clicks and replaced when its window handle no longer exists.
    ''' </summary>
    Private frmTextView As frmMultiLineTextView

#Region " 이벤트 "
    Protected Overloads Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        ' The base call raises KeyPress first, so subscribers see each key before this filter
        ' marks it handled.
        MyBase.OnKeyPress(e)

        If blnOnlyNumberTF Then
            ' Editing keys fall through with Handled left as it was, so they always work in
            ' numeric mode.
            If e.KeyChar = Chr(Keys.Back) Or e.KeyChar = Chr(127) Or Asc(e.KeyChar) = 3 Then
                '백스페이스 또는 delete키 누르면 처리
                '복사 Ctrl + C
            ElseIf Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf e.KeyChar = Chr(22) Then 'ctrl+v 상위단에서 처리
                ' The character is suppressed because OnKeyDown performs and cleans up the paste
                ' itself.
                e.Handled = True
            ElseIf e.KeyChar = "." Then
                If blnDecimalPointTF Then
                    ' Only one "." is accepted; a second is rejected while the text already
                    ' contains one.
                    If InStr(Me.Text, ".") = 0 Then
                        e.Handled = False
                    Else
                        e.Handled = True
                    End If
                Else : e.Handled = True
                End If
            ElseIf e.KeyChar = "-" Then
                If blnMinusTF Then
                    e.Handled = False
                Else : e.Handled = True
                End If
            ElseIf e.KeyChar = "+" Then
                If blnPlusTF Then
                    e.Handled = False
                Else : e.Handled = True
                End If
            Else
                e.Handled = True
            End If
        End If

        If e.KeyChar = ChrW(Keys.Return) Then
            ' Enter key 
            RaiseEvent KeyEnter(Me, e)

            ' Without AcceptsReturn, Enter never reaches the text.
            If Not AcceptsReturn Then e.Handled = True
        End If
        ' KeyPress runs before the character is inserted, so the length is that of the text before
        ' this key. With width 160, the clear label shows for up to 9 characters and hides from
        ' 10.
        If Me.Text.Length > 0 Then
            If lblClear.Enabled Then
                If Me.Text.Length < CInt(Me.Size.Width / 16) Then
                    If Not lblClear.Visible Then lblClear.Visible = True
                Else
                    lblClear.Visible = False
                End If
            End If
        Else
            lblClear.Visible = False
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' In numeric mode, the clipboard is pasted and then every non-digit is removed. Pasting
        ' "-1,234.5" leaves "12345", dropping signs and points too.
        If e.Control And e.KeyCode = Keys.V Then
            If blnOnlyNumberTF Then '숫자만 입력시
                MyBase.Paste()
                Me.Text = System.Text.RegularExpressions.Regex.Replace(Me.Text, "\D", "")
                e.Handled = True
            End If
        End If
        ' Enter becomes a Tab press, moving focus on, but only for boxes that do not accept Enter
        ' themselves.
        If blnEnterToTabTF And Not AcceptsReturn Then '엔터키가 탭키처럼 작동
            If e.KeyData = Keys.Enter Then
                SendKeys.Send("{TAB}")
                e.Handled = True
            End If
        End If
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e) '포커스 들어왔을때 배경색 변경

        If blnAutoBackColorTF And Me.Enabled Then
            Me.BackColor = Color.AliceBlue
            Me.lblClear.BackColor = Color.AliceBlue
            Me.lblOpenForm.BackColor = Color.AliceBlue
        End If

        ' Entering the field replaces the comma display with fnFormatInteger output for editing.
        ' OnLeave converts it back.
        If blnOnlyNumberTF And blnCommaSeparateTF Then 'Focus in - Convert to comma seperated amount (금액)
            If Me.Text.Length > 0 Then
                Me.Text = RcUserLib.fnFormatInteger(Me.Text)
            End If
        End If

        ' Label positions are in parent coordinates, at the top-right corner. The offset is 36
        ' pixels with a vertical scrollbar and 18 otherwise. Each label is added to the parent
        ' once and brought in front of the box.
        If Me.Multiline Then
            If Me.ScrollBars = Windows.Forms.ScrollBars.Vertical Then '양쪽화살표 버튼 2개
                lblOpenForm.Location = New Point(Me.Location.X + Me.Size.Width - 36, Me.Location.Y + 2)
            Else
                lblOpenForm.Location = New Point(Me.Location.X + Me.Size.Width - 18, Me.Location.Y + 2)
            End If
            If Me.Parent IsNot Nothing Then
                If Not Me.Parent.Controls.Contains(lblOpenForm) Then Me.Parent.Controls.Add(Me.lblOpenForm)
                Me.lblOpenForm.BringToFront()
            End If
            lblOpenForm.Visible = True
            lblClear.Enabled = False
        Else
            lblOpenForm.Visible = False
        End If

        ' The clear label is used only on single-line, editable, left-aligned boxes. It is
        ' centered vertically, so a height of 22 places it 3 pixels down.
        If Not Me.Multiline And Not Me.ReadOnly And Me.TextAlign = HorizontalAlignment.Left Then
            lblClear.Location = New Point(Me.Location.X + Me.Size.Width - 18, CInt(Me.Location.Y + (Me.Size.Height - 16) / 2))
            If Me.Parent IsNot Nothing Then
                If Not Me.Parent.Controls.Contains(lblClear) Then Me.Parent.Controls.Add(Me.lblClear)
                lblClear.BringToFront()
            End If
            lblClear.Enabled = True
            If Me.Text.Length > 0 Then lblClear.Visible = True
        Else
            lblClear.Enabled = False
            lblClear.Visible = False
        End If

        ' This is a case-insensitive substring match on the control name, so a name like "txtPaid"
        ' also matches through "id".
        If InStr(Me.Name.ToLower, "id") > 0 Or InStr(Me.Name.ToLower, "pass") > 0 _
            Or InStr(Me.Name.ToLower, "pwd") > 0 Or InStr(Me.Name.ToLower, "mail") > 0 _
            Or InStr(Me.Name.ToLower, "url") > 0 Or InStr(Me.Name.ToLower, "homepage") > 0 _
            Then
            Me.ImeMode = Windows.Forms.ImeMode.Alpha
        ElseIf Not blnOnlyNumberTF Then
            Me.ImeMode = Windows.Forms.ImeMode.Inherit
        End If
        ' Selecting everything lets typing replace the old value at once.
        Me.SelectAll()

    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        MyBase.OnLeave(e)

        ' With automatic coloring the box returns to white; otherwise it returns to the saved
        ' background.
        If blnAutoBackColorTF Then
            Me.BackColor = Color.White
        Else
            Me.BackColor = colBackupBackColor
        End If

        If lblOpenForm.Visible Then lblOpenForm.Visible = False
        If lblClear.Visible Then lblClear.Visible = False

        If blnOnlyNumberTF And blnCommaSeparateTF Then 'Focus Out - Convert to comma seperated amount (금액)
            ' Commas are removed before reformatting, so an already formatted value is not
            ' formatted twice.
            Me.Text = RcUserLib.fnFormatComma(Me.Text.Replace(",", ""))
        End If
    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' Applies only with automatic coloring; otherwise the background is left unchanged.
        If blnAutoBackColorTF Then
            If Me.Enabled Then
                Me.BackColor = Color.White
            Else
                Me.BackColor = Color.WhiteSmoke
            End If
        End If
    End Sub
    Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
        MyBase.OnReadOnlyChanged(e)
        ' A ForeColor change made while read-only is lost when editing is turned back on.
        If Me.ReadOnly Then
            colBackupForeColor = Me.ForeColor
        Else
            Me.ForeColor = colBackupForeColor
        End If
    End Sub
    Private Const WM_PAINT As Int32 = 15
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        If m.Msg = WM_PAINT Then
            ' The placeholder is painted over the finished control after the base paint. It is
            ' vertically centered only for single-line boxes; multiline boxes use the default
            ' top-left layout.
            If String.IsNullOrEmpty(Me.Text) AndAlso Not String.IsNullOrEmpty(strDefaultText) Then
                Using dc As Graphics = Me.CreateGraphics()
                    Dim tfmt As TextFormatFlags = TextFormatFlags.VerticalCenter
                    If Me.Multiline Then
                        tfmt = TextFormatFlags.Default
                    End If
                    TextRenderer.DrawText(dc, strDefaultText, Me.Font, Me.ClientRectangle, Color.Gainsboro, Me.BackColor, tfmt)
                End Using
            End If
        End If
    End Sub

    Private Sub lblOpenForm_Click(sender As Object, e As EventArgs) Handles lblOpenForm.Click
        Try
            ' A form whose handle no longer exists is replaced. Failure to set the Owner is
            ' ignored, and so is any other error during the click.
            If frmTextView Is Nothing Then
                frmTextView = New frmMultiLineTextView
            End If
            If Not frmTextView.IsHandleCreated Then
                frmTextView = New frmMultiLineTextView
            End If
            Try
                If Me.FindForm() IsNot Nothing Then frmTextView.Owner = Me.FindForm()
            Catch ex As Exception
            End Try
            frmTextView.strTextView = Me.Text
            ' Centers the form on the cursor. A 400x300 form with the cursor at (1000,600) is
            ' placed at (800,450).
            frmTextView.Location = New Point(CInt(Cursor.Position.X - frmTextView.Size.Width / 2), CInt(Cursor.Position.Y - frmTextView.Size.Height / 2))
            frmTextView.Show()
            frmTextView.BringToFront()
        Catch ex As Exception
        End Try

    End Sub


    Private Sub lblClear_Click(sender As Object, e As EventArgs) Handles lblClear.Click
        Try
            ' Clearing through Text also runs the trim and caret logic. Hiding the label matches
            ' the rule in OnKeyPress that it is hidden whenever the text is empty.
            Me.Text = ""
            lblClear.Visible = False
        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
