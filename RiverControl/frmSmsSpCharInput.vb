''' <summary>Special-character picker for messages: each click adds the character; OK hands them back.</summary>
Public Class frmSmsSpCharInput
    Inherits frmRcDialog

    ''' <summary>
    ''' The characters fill a grid of ten per row in string order.
    ''' </summary>
    Private Const SP_CHARS As String = "★☆●○◎◇◆□■△▲▽▼→←↑↓↔♥♡♠♤♣♧◈▣☎☏♪♬※＃＆＠§☞☜▶◀™㈜℃¤♂♀∑∞√∴∵"

    Private txtChars As TextBox

    Public Sub New(iconProgram As Icon)
        sbSetForm("특수문자", iconProgram, 330, 250)
        For i As Integer = 0 To SP_CHARS.Length - 1
            ' Buttons sit on a 31 px pitch: i = 23 is column 3, row 2, at (105, 74).
            Dim btn As New Button With {.Text = SP_CHARS(i), .Location = New Point(12 + (i Mod 10) * 31, 12 + (i \ 10) * 31), .Size = New Size(28, 28), .FlatStyle = FlatStyle.Flat}
            ' The handler reads txtChars when clicked, so creating the box after this loop works.
            AddHandler btn.Click, Sub(s, e) txtChars.AppendText(CType(s, Button).Text)
            Controls.Add(btn)
        Next
        txtChars = fnAddTextBox(12, 178, 306)
        AcceptButton = fnAddButton("입력", 132, 212, 90, DialogResult.OK)
        CancelButton = fnAddButton("취소", 228, 212, 90, DialogResult.Cancel)
    End Sub

    ''' <summary>
    ''' Returns the box as it stands, including anything typed or deleted by hand.
    ''' </summary>
    Public Function fnGetChars() As String
        Return txtChars.Text
    End Function
End Class
