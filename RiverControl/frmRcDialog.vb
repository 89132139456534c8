''' <summary>
''' Common frame of RiverControl's small dialogs: a fixed white window in 맑은 고딕 9 that takes the
''' host's title and icon, with helpers that place labels, boxes and buttons by coordinates.
''' </summary>
Public Class frmRcDialog
    Inherits Form

    Public Sub New()
        Font = New Font("맑은 고딕", 9.0!)
        AutoScaleMode = AutoScaleMode.None
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        BackColor = Color.White
        KeyPreview = True
    End Sub

    ''' <summary>A Nothing icon hides the icon box.</summary>
    Protected Sub sbSetForm(strTitle As String, iconProgram As Icon, intWidth As Integer, intHeight As Integer)
        Text = strTitle
        If iconProgram IsNot Nothing Then Icon = iconProgram Else ShowIcon = False
        ClientSize = New Size(intWidth, intHeight)
    End Sub

    Protected Function fnAddLabel(strText As String, x As Integer, y As Integer, w As Integer, h As Integer, Optional blnBoldTF As Boolean = False) As Label
        Dim lbl As New Label With {.Text = strText, .Location = New Point(x, y), .Size = New Size(w, h), .AutoSize = False}
        If blnBoldTF Then lbl.Font = New Font(Font, FontStyle.Bold)
        Controls.Add(lbl)
        Return lbl
    End Function

    Protected Function fnAddTextBox(x As Integer, y As Integer, w As Integer, Optional h As Integer = 23, Optional blnMultiTF As Boolean = False) As TextBox
        Dim txt As New TextBox With {.Location = New Point(x, y), .Size = New Size(w, h), .Multiline = blnMultiTF}
        If blnMultiTF Then txt.ScrollBars = ScrollBars.Vertical
        Controls.Add(txt)
        Return txt
    End Function

    ''' <summary>A button with a DialogResult closes a modal dialog with that result.</summary>
    Protected Function fnAddButton(strText As String, x As Integer, y As Integer, w As Integer, Optional result As DialogResult = DialogResult.None) As RiverButton
        Dim btn As New RiverButton With {.Text = strText, .Location = New Point(x, y), .Size = New Size(w, 28), .DialogResult = result}
        btn.SetButtonStyle = RiverButton.ButtonColorStyle.White
        Controls.Add(btn)
        Return btn
    End Function

    ''' <summary>Read-only text block for the notices and help texts.</summary>
    Protected Function fnAddTextView(strText As String, x As Integer, y As Integer, w As Integer, h As Integer) As TextBox
        Dim txt As TextBox = fnAddTextBox(x, y, w, h, True)
        txt.ReadOnly = True
        txt.TabStop = False
        txt.BackColor = Color.White
        txt.Text = strText
        Return txt
    End Function

    ''' <summary>
    ''' A text notice of 420×260 with OK and, when strCancel is given, Cancel beside it; Esc gives
    ''' Cancel, or OK where there is none.
    ''' </summary>
    Protected Function fnSetNotice(strTitle As String, iconProgram As Icon, strText As String, Optional strOk As String = "확인", Optional strCancel As String = "") As TextBox
        sbSetForm(strTitle, iconProgram, 420, 260)
        Dim txt As TextBox = fnAddTextView(strText, 12, 12, 396, 196)
        If strCancel.Length > 0 Then
            AcceptButton = fnAddButton(strOk, 178, 220, 134, DialogResult.OK)
            CancelButton = fnAddButton(strCancel, 318, 220, 90, DialogResult.Cancel)
        Else
            AcceptButton = fnAddButton(strOk, 318, 220, 90, DialogResult.OK)
            CancelButton = AcceptButton
        End If
        ActiveControl = CType(AcceptButton, Control)
        Return txt
    End Function
End Class
