''' <summary>
''' A drop-down list control whose items are normally RcCode objects, each with a key at index 0,
''' display text and item colours. Callers select an item by key through fnSetKey and read the
''' selection back as an integer key, string key, text or whole RcCode. Each of these readers
''' returns -1, an empty string or a new empty RcCode when the list is empty or nothing is selected.
''' OnDrawItem paints every item itself from the item's colours, and fnSetDefaultTextColor turns on
''' a muted look for a first item keyed "0", "-1" or empty, which fnGetSelectedText also treats as
''' having no text.
''' </summary>
<System.ComponentModel.DefaultEvent("SelectedIndexChanged")> _
<System.Drawing.ToolboxBitmap(GetType(ComboBox))> _
Public Class RiverCombo
    Inherits ComboBox
    ''' <summary>
    ''' When True, OnDrawItem gives a placeholder first item (key "0", "-1" or empty) its own
    ''' colours: light steel blue when highlighted, otherwise silver text on white, or on whitesmoke
    ''' inside the open list.
    ''' </summary>
    Private blnDefaultTextColorTF As Boolean = True
    Public Property fnSetDefaultTextColor As Boolean
        Get
            Return blnDefaultTextColorTF
        End Get
        Set(value As Boolean)
            blnDefaultTextColorTF = value
        End Set
    End Property
    Public Sub New()
        ' Owner drawing lets OnDrawItem set every item's colours, and DropDownList stops the user
        ' from typing text that matches no item.
        DrawMode = DrawMode.OwnerDrawVariable
        ' Keeps the inherited font size but replaces the family.
        Font = New Font("맑은 고딕", MyBase.Font.Size)
        ItemHeight = ItemHeight
        DropDownStyle = ComboBoxStyle.DropDownList
        DoubleBuffered = True
    End Sub
    ''' <summary>
    ''' Selects the first item whose key matches the assigned value. With no column, a numeric value
    ''' is compared as an integer against numeric keys, so "007" selects an item keyed 7. With a
    ''' column, the value is compared as a string against that column of each item that has it. If
    ''' nothing matches, the selection is left unchanged.
    ''' </summary>
    Public WriteOnly Property fnSetKey(Optional column As String = "") As String
        Set(value As String)
            Try
                Dim ccTemp As RcCode
                Dim blnNumericOnlyTF As Boolean = False
                If IsNumeric(value) Then blnNumericOnlyTF = True
                ' Naming a column always forces string comparison, even for a numeric value.
                If column.Length > 0 Then blnNumericOnlyTF = False
                For AA = 0 To Me.Items.Count - 1
                    ccTemp = RcCode.fnCtype(Items(AA))
                    ' An item with a non-numeric key falls to the string comparison below, even
                    ' when the value is numeric.
                    If blnNumericOnlyTF And IsNumeric(ccTemp(0)) Then
                        If CInt(ccTemp(0)) = CInt(value) Then Me.SelectedIndex = AA : Exit For
                    Else
                        If column.Length = 0 Then
                            If ccTemp(0).ToString = value Then Me.SelectedIndex = AA : Exit For
                        Else
                            If ccTemp.fnCodeExists(column) Then
                                If ccTemp.fnCodeRow(column).ToString = value Then Me.SelectedIndex = AA : Exit For
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                ' Any exception during the search, such as CInt overflowing on a long numeric key,
                ' falls back to the first item.
                If Items.Count > 0 Then Me.SelectedIndex = 0

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Returns -1 for an empty list, no selection or a non-numeric key. A selected item that is not
    ''' an RcCode returns 0.
    ''' </summary>
    Public Function fnGetSelectedKey() As Integer
        Dim ccTemp As RcCode
        Dim intReturn As Integer = 0
        If Me.Items.Count = 0 Then
            Return -1
        ElseIf Me.SelectedIndex = -1 Then
            Return -1
        Else
            If TypeName(Me.SelectedItem).ToUpper = "RCCODE" Then
                ccTemp = CType(Me.SelectedItem, RcCode)
                If IsNumeric(ccTemp(0)) Then
                    intReturn = ccTemp(0)
                Else
                    intReturn = -1
                End If
            Else
                ccTemp = New RcCode(Me.SelectedItem)
            End If
            Return intReturn
        End If
    End Function

    ''' <summary>
    ''' Compares each key only as a string, so "07" does not match a key of 7. Any error during the
    ''' scan returns False.
    ''' </summary>
    Public Function fnGetContainKey(strKey As String) As Boolean
        Dim ccTemp As RcCode
        Dim blnReturn As Boolean = False
        Try
            For AA = 0 To Me.Items.Count - 1
                If RcCode.fnCtype(Items(AA))(0).ToString = strKey Then
                    blnReturn = True
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return blnReturn
    End Function

    ''' <summary>
    ''' Never returns Nothing: a missing selection or a non-RcCode item gives a newly created empty
    ''' RcCode.
    ''' </summary>
    Public Function fnGetSelectedRcCode() As RcCode
        Dim ccReturn As New RcCode
        If Me.Items.Count = 0 Then
            Return ccReturn
        ElseIf SelectedIndex = -1 Then
            Return ccReturn
        Else
            If TypeName(Me.SelectedItem).ToUpper = "RCCODE" Then
                ccReturn = CType(Me.SelectedItem, RcCode)
            End If
            Return ccReturn
        End If
    End Function

    ''' <summary>
    ''' Gives an empty string rather than an error code for an empty list, no selection or a
    ''' non-RcCode item.
    ''' </summary>
    Public Function fnGetSelectedCode() As String
        Dim ccTemp As RcCode
        Dim strReturn As String = ""
        If Me.Items.Count = 0 Then
            Return ""
        ElseIf Me.SelectedIndex = -1 Then
            Return ""
        Else
            If TypeName(Me.SelectedItem).ToUpper = "RCCODE" Then
                ccTemp = CType(Me.SelectedItem, RcCode)
                strReturn = ccTemp(0)
            End If
            Return strReturn
        End If
    End Function

    ''' <summary>
    ''' Returns text only for an RcCode with a real key. Placeholder rows and plain items give an
    ''' empty string.
    ''' </summary>
    Public Function fnGetSelectedText() As String
        Dim ccTemp As RcCode
        Dim strReturn As String = ""
        If Me.Items.Count = 0 Then
            Return ""
        ElseIf Me.SelectedIndex = -1 Then
            Return ""
        Else
            If TypeName(Me.SelectedItem).ToUpper = "RCCODE" Then
                ccTemp = CType(Me.SelectedItem, RcCode)
                If ccTemp(0).ToString.Length > 0 And ccTemp(0).ToString <> "0" And ccTemp(0).ToString <> "-1" Then ' "0', "-1" 체크 안해줄경우 원하지 않는 결과를 가져옴.
                    strReturn = ccTemp.fnText
                End If
            Else
                ccTemp = New RcCode(Me.SelectedItem)
            End If
            Return strReturn
        End If
    End Function
    ''' <summary>
    ''' Leaves measurement to the base class, so items keep the control's ItemHeight.
    ''' </summary>
    Protected Overrides Sub OnMeasureItem(e As System.Windows.Forms.MeasureItemEventArgs)
        MyBase.OnMeasureItem(e)
    End Sub

    ''' <summary>
    ''' Paints one item. Brushes are chosen from the focus state, the placeholder rule and the
    ''' item's own colours, and system control colours replace them when the control is disabled.
    ''' The bounds are then filled and the item's ToString text is drawn, vertically centred. Index
    ''' -1 draws nothing beyond the base.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(e As System.Windows.Forms.DrawItemEventArgs)
        MyBase.OnDrawItem(e)
        If e.Index > -1 Then
            Dim LiTEM As RcCode
            Dim aBRUSH As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(Drawing.Color.White)
            Dim fBRUSH As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(Drawing.Color.Black)

            Dim offset As Integer = 0
            Dim rect As System.Drawing.Rectangle = New System.Drawing.Rectangle(e.Bounds.Location, e.Bounds.Size)
            Dim sf As System.Drawing.StringFormat = New System.Drawing.StringFormat()
            sf.Alignment = Drawing.StringAlignment.Near
            sf.LineAlignment = Drawing.StringAlignment.Center

            If TypeName(Items(e.Index)).ToUpper = "RCCODE" Then
                LiTEM = CType(Items(e.Index), RcCode)
            Else
                ' A plain item is wrapped so it draws as black text on white, with its ToString as
                ' both key and text.
                LiTEM = New RcCode(Items(e.Index).ToString, Items(e.Index).ToString, System.Drawing.Color.Black, System.Drawing.Color.White)
            End If

            If (e.State And DrawItemState.Focus) = DrawItemState.Focus Then
                ' Example: with the flag on, a highlighted first item keyed "-1" gets light steel
                ' blue instead of the normal steel blue.
                If blnDefaultTextColorTF And e.Index = 0 And (LiTEM(0).ToString = "0" Or LiTEM(0).ToString = "-1" Or LiTEM(0).ToString = "") Then
                    aBRUSH.Color = Drawing.Color.LightSteelBlue
                    fBRUSH.Color = Drawing.Color.White
                Else
                    aBRUSH.Color = Drawing.Color.SteelBlue
                    fBRUSH.Color = Drawing.Color.White
                End If
            Else
                If blnDefaultTextColorTF And e.Index = 0 And (LiTEM(0).ToString = "0" Or LiTEM(0).ToString = "-1" Or LiTEM(0).ToString = "") Then
                    ' Only a placeholder still at the default black-on-white colours is greyed;
                    ' custom item colours are kept.
                    If LiTEM.fnForeColor = Drawing.Color.Black And LiTEM.fnBackColor = Drawing.Color.White Then
                        aBRUSH.Color = Drawing.Color.White
                        fBRUSH.Color = Drawing.Color.Silver
                    Else
                        aBRUSH.Color = LiTEM.fnBackColor
                        fBRUSH.Color = LiTEM.fnForeColor
                    End If
                Else
                    aBRUSH.Color = LiTEM.fnBackColor
                    fBRUSH.Color = LiTEM.fnForeColor
                End If
            End If

            If Me.Enabled = False Then
                aBRUSH.Color = Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                fBRUSH.Color = Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlDark)
            End If
            If (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit Then offset = 0
            rect.X = rect.X + offset
            rect.Width = rect.Width - offset
            e.Graphics.FillRectangle(aBRUSH, rect)
            ' The extra whitesmoke fill is limited to an unhighlighted placeholder row in the open
            ' list, not the closed box's edit area.
            If (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit Then
            Else
                If (e.State And DrawItemState.Focus) = DrawItemState.Focus Then

                Else
                    If blnDefaultTextColorTF And e.Index = 0 And (LiTEM(0).ToString = "0" Or LiTEM(0).ToString = "-1" Or LiTEM(0).ToString = "") Then
                        Using wsBRUSH As New System.Drawing.SolidBrush(Drawing.Color.WhiteSmoke)
                            e.Graphics.FillRectangle(wsBRUSH, rect)
                        End Using
                    End If
                End If
            End If
            ' Widening the layout rectangle by 200 pixels keeps longer text on one line instead of
            ' wrapping at the item width.
            rect.Width = rect.Width + 200
            e.Graphics.DrawString(LiTEM.ToString, Font, fBRUSH, rect, sf)
            e.DrawFocusRectangle()
            aBRUSH.Dispose()
            fBRUSH.Dispose()
            sf.Dispose()
        End If
    End Sub

End Class
