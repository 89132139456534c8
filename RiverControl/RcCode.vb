''' <summary>
''' Pairs one display text with a set of code values, so the object can serve as a ComboBox or list
''' item whose text drives both ToString and Equals. The values live in one of two places. Most
''' constructors put them in a Hashtable keyed "0", "1", … with a parallel map from integer position
''' to that key. The DataRow constructor keeps them in the row itself, and blnDataRowTF picks the
''' storage on every lookup. Shared helpers turn combo and list-view items back into RcCode, read or
''' set a combo's selected code, and copy one combo's items into another.
''' </summary>
Public Class RcCode

    ''' <summary>
    ''' Leaves the text and item table empty and does not create the position map that the integer
    ''' indexer reads.
    ''' </summary>
    Sub New()
        strText = ""
        intValue = 0
        aryItem = New Hashtable
    End Sub
    ''' <summary>
    ''' Stores each argument under its position as a string key and maps the integer position to
    ''' that key, so both indexers reach the same value; New RcCode("Seoul", "11", 3) gives Me(1) =
    ''' Me("1") = 3 and ToString = "Seoul".
    ''' </summary>
    Sub New(ByVal Name As String, ByVal ParamArray pa() As Object)
        strText = Name
        Dim i As Integer = 0
        ' Any exception here, such as a Nothing array passed as pa, is swallowed and leaves the
        ' tables filled only as far as the loop got.
        Try
            blnDataRowTF = False
            aryItem = New Hashtable
            aryItemItemIndex = New Hashtable
            Dim param As Object
            For Each param In pa
                aryItem.Add(i.ToString(), param)
                aryItemItemIndex.Add(i, i.ToString())
                i += 1
            Next
        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Single-value form: the value sits at key "0" and position 0 with the given text color, while
    ''' the back color keeps its white default.
    ''' </summary>
    Sub New(ByVal Name As String, ByVal TextValue As String, ByVal TextCol As System.Drawing.Color)
        strText = Name
        colFore = TextCol
        Try
            blnDataRowTF = False
            aryItem = New Hashtable
            aryItemItemIndex = New Hashtable
            aryItem.Add("0", TextValue)
            aryItemItemIndex.Add(0, "0")
        Catch ex As Exception

        Finally

        End Try
    End Sub

    Sub New(ByVal Name As String, ByVal TextValue As String, ByVal TextCol As System.Drawing.Color, ByVal BackCol As System.Drawing.Color)
        strText = Name
        colFore = TextCol
        colBack = BackCol
        Try
            blnDataRowTF = False
            aryItem = New Hashtable
            aryItemItemIndex = New Hashtable
            aryItem.Add("0", TextValue)
            aryItemItemIndex.Add(0, "0")
        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Row-backed form: later lookups go to dr's columns, the hashtables stay unset so fnCodeTable
    ''' returns Nothing, and optional ComboTextColor and ComboBackColor columns supply colors as
    ''' ARGB integers.
    ''' </summary>
    Sub New(ByVal Name As String, ByVal dr As DataRow)
        strText = Name
        Try
            drRow = dr
            blnDataRowTF = True
            If drRow.Table.Columns.Contains("ComboTextColor") Then
                ' A value CInt cannot convert, such as DBNull, throws into the empty Catch, so the
                ' text color stays black and the back color step is skipped too.
                fnForeColor = System.Drawing.Color.FromArgb(CInt(drRow("ComboTextColor")))
            End If
            If drRow.Table.Columns.Contains("ComboBackColor") Then
                fnBackColor = System.Drawing.Color.FromArgb(CInt(drRow("ComboBackColor")))
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub
    Private strText As String = ""
    Public Property fnText() As String
        Get
            Return strText
        End Get
        Set(ByVal value As String)
            strText = value
        End Set
    End Property

    Private intValue As Integer = 0

    Private aryItem As Hashtable
    Public ReadOnly Property fnCodeTable() As Hashtable
        Get
            Return aryItem
        End Get
    End Property

    Public ReadOnly Property fnCodeRow() As DataRow
        Get
            Return drRow
        End Get
    End Property

    ''' <summary>
    ''' Looks up by key in list mode or by column name in row mode; a missing key or column reads as
    ''' an empty string, not Nothing.
    ''' </summary>
    Default Public Property fnCode(ByVal strKey As String) As Object
        Get
            If blnDataRowTF = False Then
                Try
                    If aryItem.ContainsKey(strKey) Then
                        Return aryItem(strKey)
                    Else
                        Return ""
                    End If
                Catch ex As Exception
                    Throw ex
                End Try
            Else
                Try
                    If drRow.Table.Columns.Contains(strKey) Then
                        Return drRow(strKey)
                    Else
                        Return ""
                    End If
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Get
        Set(ByVal value As Object)
            ' Writes only replace existing entries: list mode throws for an unknown key and the
            ' DataRow indexer throws for an unknown column, so codes can be added only through a
            ' constructor.
            If blnDataRowTF = False Then
                If aryItem.ContainsKey(strKey) Then
                    aryItem(strKey) = value
                Else
                    Throw New Exception("키가 존재하지 않습니다.")
                End If
            Else
                Try
                    drRow(strKey) = value
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Set
    End Property
    ''' <summary>
    ''' Tells whether the string indexer would find a real entry rather than falling back to its
    ''' empty string.
    ''' </summary>
    ReadOnly Property fnCodeExists(ByVal strKey As String) As Boolean
        Get
            If blnDataRowTF = True Then
                If drRow.Table.Columns.Contains(strKey) Then
                    Return True
                Else
                    Return False
                End If
            Else
                If aryItem.ContainsKey(strKey) Then
                    Return True
                Else
                    Return False
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Code intIndex, or objDefault when that code is missing, Nothing, DBNull or empty text.
    ''' </summary>
    Public Function fnIf(ByVal intIndex As Integer, ByVal objDefault As Object) As Object
        ' With codes ("", 5), fnIf(0, "N/A") gives "N/A" and fnIf(1, 0) gives 5; a position past
        ' the end reads Nothing in list mode and also yields the default.
        Dim objValue As Object = Me(intIndex)
        If objValue Is Nothing OrElse IsDBNull(objValue) OrElse objValue.ToString.Length = 0 Then Return objDefault
        Return objValue
    End Function

    ''' <summary>
    ''' Maps integer position to the string key in aryItem; the constructors fill it in step with
    ''' aryItem.
    ''' </summary>
    Private aryItemItemIndex As Hashtable
    Default Public Property fnCode(ByVal intIndex As Integer) As Object
        Get
            ' Unlike the string indexer, a missing position returns Nothing here; in row mode the
            ' position is a column ordinal and an out-of-range one throws from the DataRow.
            If blnDataRowTF = False Then
                If aryItemItemIndex.ContainsKey(intIndex) Then
                    Return aryItem(aryItemItemIndex(intIndex))
                Else
                    Return Nothing
                End If
            Else
                Return drRow(intIndex)
            End If
        End Get
        Set(ByVal value As Object)
            ' Positions can only be overwritten, never added; an unknown position in list mode
            ' throws.
            If blnDataRowTF = False Then
                If aryItemItemIndex.ContainsKey(intIndex) Then
                    aryItem(aryItemItemIndex(intIndex)) = value
                Else
                    Throw New Exception("인덱스의 범위가 벗어났습니다.")
                End If
            Else
                Try
                    drRow(intIndex) = value
                Catch ex As Exception
                    Throw ex
                End Try
            End If

        End Set
    End Property

    Private drRow As DataRow

    Private colFore As System.Drawing.Color = System.Drawing.Color.Black
    Public Property fnForeColor() As System.Drawing.Color
        Get
            Return colFore
        End Get
        Set(ByVal value As System.Drawing.Color)
            colFore = value
        End Set
    End Property

    Private colBack As System.Drawing.Color = System.Drawing.Color.White
    Public Property fnBackColor() As System.Drawing.Color
        Get
            Return colBack
        End Get
        Set(ByVal value As System.Drawing.Color)
            colBack = value
        End Set
    End Property

    ''' <summary>
    ''' Set True only by the DataRow constructor; it selects row storage in both indexers and in
    ''' fnCodeExists.
    ''' </summary>
    Private blnDataRowTF As Boolean = False
    ''' <summary>
    ''' A ComboBox with no DisplayMember shows this text for the item.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return strText
    End Function

    ''' <summary>
    ''' Compares names only, so two codes with equal text but different values count as equal, and
    ''' so does a plain string holding that text.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Return strText = obj.ToString
    End Function
    Shared Function fnCtype(ByVal obItem As Object) As RcCode
        ' TypeName gives the run-time type's name, so only objects of exactly this class pass, and
        ' anything else, Nothing included, returns Nothing.
        If TypeName(obItem).ToString.ToUpper = "RCCODE" Then
            Return CType(obItem, RcCode)
        Else
            Return Nothing
        End If
    End Function
    Shared Function fnCtype(ByVal lvList As RiverLsitView) As RcCode
        ' Reads the Tag of the first selected item; with no selection or a Tag that is not an
        ' RcCode it returns Nothing.
        If lvList.SelectedItems.Count = 0 Then
            Return Nothing
        End If
        If TypeName(lvList.SelectedItems.Item(0).Tag).ToString.ToUpper = "RCCODE" Then
            Return CType(lvList.SelectedItems.Item(0).Tag, RcCode)
        Else
            Return Nothing
        End If
    End Function
    Shared Function fnGetComboValue(ByVal cboTarget As ComboBox) As String
        Return RcCode.fnGetComboValue(cboTarget, "")
    End Function
    ''' <summary>
    ''' Returns position 0 of the selected item as text, so an item built as New RcCode("Seoul",
    ''' "11") yields "11"; an empty list or no selection gives strDefault.
    ''' </summary>
    Shared Function fnGetComboValue(ByVal cboTarget As ComboBox, ByVal strDefault As String) As String

        If cboTarget.Items.Count = 0 Then Return strDefault
        If cboTarget.SelectedItem Is Nothing Then Return strDefault
        Return fnCtype(cboTarget.SelectedItem)(0).ToString
    End Function
    Shared Function fnGetComboTextValue(ByVal cboTarget As ComboBox) As String

        If cboTarget.Items.Count = 0 Then Return ""
        If cboTarget.SelectedItem Is Nothing Then Return ""

        Dim strTmp As String = ""
        strTmp = fnCtype(cboTarget.SelectedItem)(0).ToString
        ' A position-0 value that is empty or "0" counts as no choice and gives "", otherwise the
        ' display text returns: ("All", "0") gives "" and ("Seoul", "11") gives "Seoul".
        If strTmp.Length = 0 Or strTmp = "0" Then
            strTmp = ""
        Else
            strTmp = fnCtype(cboTarget.SelectedItem).fnText
        End If

        Return strTmp
    End Function

    ''' <summary>
    ''' Selects the first item whose code equals strKey as text, using the strColumnName code where
    ''' an item has it and position 0 otherwise; with no match the selection is left unchanged.
    ''' </summary>
    Shared Sub fnSetComboValue(ByVal cboTarget As ComboBox, ByVal strKey As String, Optional ByVal strColumnName As String = "")
        Dim codeItem As RcCode
        Try
            For i As Integer = 0 To cboTarget.Items.Count - 1
                codeItem = RcCode.fnCtype(cboTarget.Items(i))
                If strColumnName.Length = 0 Then
                    If codeItem(0).ToString = strKey Then
                        cboTarget.SelectedIndex = i
                        Exit For
                    End If
                Else
                    If codeItem.fnCodeExists(strColumnName) Then
                        If codeItem(strColumnName).ToString = strKey Then
                            cboTarget.SelectedIndex = i
                            Exit For
                        End If
                    Else
                        If codeItem(0).ToString = strKey Then
                            cboTarget.SelectedIndex = i
                            Exit For
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception in the scan, such as an item that fnCtype turns into Nothing, selects
            ' the first item instead.
            If cboTarget.Items.Count > 0 Then cboTarget.SelectedIndex = 0
        End Try
    End Sub
    Shared Sub fnSetComboCopy(ByVal cboSource As ComboBox, ByVal cboTarget As ComboBox)
        Try
            For i As Integer = 0 To cboSource.Items.Count - 1
                ' Adds the same item objects, so both combos share each RcCode and a change to one
                ' item shows in both.
                cboTarget.Items.Add(cboSource.Items(i))
            Next
        Catch ex As Exception
        Finally
            ' The height is items × 19 held between 320 and 480: 10 items give 190, raised to 320;
            ' 20 give 380; 30 give 570, cut to 480.
            cboTarget.DropDownHeight = Math.Max(320, (Math.Min(480, cboTarget.Items.Count * 19)))
        End Try

        ' The copied index lines up only when the target started empty, since items are appended;
        ' a source with no selection passes -1 and clears the target's selection.
        If cboTarget.Items.Count > 0 Then cboTarget.SelectedIndex = cboSource.SelectedIndex
    End Sub
End Class
