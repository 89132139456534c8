' Dialog offering fixed count and minute choices as RcCode items; after it returns OK, the caller
' reads the chosen integers through the two getter functions.
Imports RiverControl

Public Class frmSmsDelaySet

    Private Sub frmSmsDelaySet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboDelayCount.Items.Add(New RcCode("100건 마다", 100))
        cboDelayCount.Items.Add(New RcCode("200건 마다", 200))
        cboDelayCount.Items.Add(New RcCode("300건 마다", 300))
        ' Selecting index 0 ensures each combo has a selection even if the user never touches it,
        ' defaulting to the 100 and 5 entries.
        cboDelayCount.SelectedIndex = 0

        cboDelayMinute.Items.Add(New RcCode("5분씩 지연", 5))
        cboDelayMinute.Items.Add(New RcCode("10분씩 지연", 10))
        cboDelayMinute.Items.Add(New RcCode("20분씩 지연", 20))
        cboDelayMinute.SelectedIndex = 0
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function fnGetDelayCount() As Integer
        Return RcCode.fnGetComboValue(cboDelayCount)
    End Function

    Public Function fnGetDelayMinute() As Integer
        Return RcCode.fnGetComboValue(cboDelayMinute)
    End Function
End Class
