<ToolboxBitmap(GetType(System.Windows.Forms.Label))>
Public Class rcLabelWithoutClip
    Inherits Label

    Const WM_LBUTTONDCLICK As Integer = &H203
    ''' <summary>
    ''' Clipboard text saved just before a double-click is handled; OnDoubleClick puts it back and
    ''' clears it, so an empty clipboard later restores nothing stale.
    ''' </summary>
    Dim clipboardText As String

    Protected Overrides Sub OnDoubleClick(e As EventArgs)
        If Not String.IsNullOrEmpty(clipboardText) Then
            Clipboard.SetData(DataFormats.Text, clipboardText)
        End If
        clipboardText = Nothing
        MyBase.OnDoubleClick(e)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The clipboard is read before MyBase.WndProc, because the base handling raises
        ' OnDoubleClick, which writes the saved text back.
        If m.Msg = WM_LBUTTONDCLICK Then
            Try
                Dim data As IDataObject = Clipboard.GetDataObject()

                If data.GetDataPresent(DataFormats.Text) Then
                    clipboardText = CStr(data.GetData(DataFormats.Text))
                End If
            Catch ex As Exception

            End Try
        End If

        MyBase.WndProc(m)
    End Sub

End Class
