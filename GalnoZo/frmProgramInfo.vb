''' <summary>
''' Shows the running version beside the latest version returned by a project-select stored
''' procedure, and lets the user hand off to an external updater. On load, that procedure's result
''' decides whether the update button is visible. Clicking the button launches whichever updater
''' executable exists in the startup folder, passing the same arguments, and then exits the
''' application. Two further buttons open web pages.
''' </summary>
Public Class frmProgramInfo


    Private Sub frmProgramInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Cursor = Cursors.WaitCursor

            ' Initialize
            dt = DBCONN.fnGetExecProcSelect(CONNECTION_TYPE.GalnoZo, "CO_CALROFEN..CS_PROJECT_SELECT", New SqlClient.SqlParameter("@ProjectKey", CType(31, Integer)))

            ' Validate
            If dt.Rows.Count > 0 Then

                ' Get Information
                For Each dRow As DataRow In dt.Rows
                    ' The current version is set inside the loop, so with zero rows the box stays
                    ' empty; with several rows, the last row decides the displayed result.
                    txtCurrentVersion.Text = Application.ProductVersion

                    If dRow("LastVersion").ToString = Application.ProductVersion Then
                        txtLastVersion.Text = "최신버전입니다."
                        btnUpdate.Visible = False
                    Else
                        txtLastVersion.Text = dRow("LastVersion").ToString
                        btnUpdate.Visible = True
                    End If
                Next

            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' Finally restores the cursor even when an error was reported above.
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Answering No returns before anything is launched.
        If ShowMsg("최신버전으로 업데이트 하시겠습니까? 현재 프로그램은 종료됩니다.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.No Then Return

        Try

            ' The Brinetec updater is preferred; the River updater is tried only when it is
            ' absent.
            If IO.File.Exists(Application.StartupPath & "\" & "JaldaNor.exe") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\" & "JaldaNor.exe", "GalnoZo GalnoZo.exe -A")
                ' Exit follows Start, so the program closes as the confirmation prompt warned.
                Application.Exit()
            ElseIf IO.File.Exists(Application.StartupPath & "\" & "RiverUpdater.exe") Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\" & "RiverUpdater.exe", "GalnoZo GalnoZo.exe -A")
                Application.Exit()
            Else
                ' This runs when neither updater file exists, and the program keeps running.
                ShowMsg("자동 업데이트를 실행할 수 없습니다." & vbCrLf & "최신 버전을 다운로드 받아 새로 설치하시기 바랍니다.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnProjectHomepage_Click(sender As Object, e As EventArgs) Handles btnProjectHomepage.Click
        RiverControl.RcUserLib.fnShowWebPage("http://www.product.example")
    End Sub

    Private Sub btnCompanyHomepage_Click(sender As Object, e As EventArgs) Handles btnCompanyHomepage.Click
        RiverControl.RcUserLib.fnShowWebPage("http://www.company.example")
    End Sub

End Class
