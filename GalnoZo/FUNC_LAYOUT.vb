''' <summary>
''' Layout helper for the code-built dialogs (frmMemberAddFit and the forms written beside it):
''' a caption label and its input on a grid of 248 px columns and 26 px rows inside a panel.
''' </summary>
Module FUNC_LAYOUT
    Public Sub fnAddField(pnlTarget As Control, intCol As Integer, intRow As Integer, strCaption As String, ctl As Control, Optional intWidth As Integer = 152)
        If strCaption.Length > 0 Then
            pnlTarget.Controls.Add(New Label With {
                .Text = strCaption,
                .Location = New Point(8 + intCol * 248, 12 + intRow * 26 + 3),
                .Size = New Size(76, 20),
                .BackColor = Color.Transparent})
        End If
        ctl.Location = New Point(88 + intCol * 248, 12 + intRow * 26)
        ctl.Size = New Size(intWidth, 23)
        ctl.TabIndex = intCol * 20 + intRow
        pnlTarget.Controls.Add(ctl)
    End Sub
End Module
