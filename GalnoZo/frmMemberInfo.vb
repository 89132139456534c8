' Shows one member's details by member key and saves and restores the window's position and size
' in an XML file whose rows are keyed by each form's Me.Name. Load restores the window geometry,
' passes the key to the detail control and titles the window with the member name. Each action
' button calls a shared routine with the key and, when that routine returns True, sets the key on
' the detail control again so it reloads. Closing writes the current geometry back to the file.
' When the file is missing or fails, sbNewListViewColumnSize rebuilds it with one blank row per
' table.
Imports System.ComponentModel
Imports System.IO

Public Class frmMemberInfo
    ''' <summary>
    ''' Set only by the constructor, then passed to every action routine and to the detail control.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Holds the "MaxForm" and "FormSize" tables. Each handler clears it and reloads it from
    ''' strXmlFileName, so it reflects the file rather than earlier state.
    ''' </summary>
    Private dsFormSize As New DataSet("csid")
    Dim strXmlFileName As String = VARS_PATH & "\Xml\FormSize.xml"

    Public Sub New(ByVal MemberKey As Integer)
        InitializeComponent()

        ' 여기에 생성자 코드를 추가합니다.
        intMemberKey = MemberKey
    End Sub

    Private Sub frmMemberInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call initWindowForm()

        Dim strMemberName As String
        ' These global flags gate modifying and SMS. A Ctrl shortcut on a disabled button does
        ' nothing, because PerformClick does not raise Click on a control that cannot be selected.
        btnMemberModify.Enabled = VARS_PERMIT_MEMBER_ADD_TF
        btnSmsSend.Enabled = VARS_SMS_TF

        UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        strMemberName = UcMemberInfoDetail1.fnGetMemberName
        ' An empty name gets a placeholder, so the title never shows the suffix alone.
        If strMemberName.Length = 0 Then
            strMemberName = "(모름)"
        End If
        Me.Text = strMemberName & " - 회원 정보"
    End Sub

    Private Sub frmMemberInfo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Matching is on the Keys flag text, so the modifier set must be exact: Ctrl+E gives "E,
        ' Control", but Ctrl+Shift+E gives "E, Shift, Control" and falls through to Case Else.
        Select Case e.KeyData.ToString
            Case "E, Control"
                btnMemberModify.PerformClick()
            Case "W, Control"
                btnProgramAdd.PerformClick()
            Case "D, Control"
                btnPaymentAdd.PerformClick()
            Case "A, Control"
                btnMemberAttend.PerformClick()
            Case "B, Control"
                btnMemberReserve.PerformClick()
            Case "M, Control"
                btnSmsSend.PerformClick()
            ' Pressing Alt alone arrives as the Menu key with the Alt modifier, which shows the
            ' button panel. Clicking pnlHidden hides it again.
            Case "Menu, Alt", "Alt", "Menu"
                pnlButtons.Visible = True
            Case Else
        End Select
    End Sub

    Private Sub initWindowForm()
        If Not Me.DesignMode Then
            Try
                ' With no file, the designer size is kept and a default file is created for the
                ' next close.
                If File.Exists(strXmlFileName) Then
                    dsFormSize.Clear()
                    dsFormSize.ReadXml(strXmlFileName)

                    Dim intLocationX As Integer = 0
                    Dim intLocationY As Integer = 0
                    Dim intSizeWidth As Integer = 0
                    Dim intSizeHeight As Integer = 0

                    Dim iMostLeft As Integer = 0
                    Dim iMostTop As Integer = 0
                    Dim iScreenWidth As Integer = 0
                    Dim iScreenHeight As Integer = 0

                    ' Screen bounds start from 0,0 and take the smallest working-area X and Y,
                    ' while widths are summed and the height is the lowest working-area bottom. For example, two 1920x1040 screens, the
                    ' left one at X=-1920, give iMostLeft=-1920 and iScreenWidth=3840+1920=5760.
                    For Each objScreen As Screen In Screen.AllScreens
                        iMostLeft = Math.Min(iMostLeft, objScreen.WorkingArea.X)
                        iMostTop = Math.Min(iMostTop, objScreen.WorkingArea.Y)
                        iScreenWidth += objScreen.WorkingArea.Width
                        iScreenHeight = Math.Max(iScreenHeight, objScreen.WorkingArea.Bottom)
                    Next

                    iScreenWidth = iScreenWidth - iMostLeft

                    ' Matching uses Me.Name. With no row the geometry is left unchanged, and if
                    ' several rows match, the last one wins. The blank placeholder row has
                    ' FormName '', so it never matches.
                    For Each drA As DataRow In dsFormSize.Tables("FormSize").[Select]("FormName='" & Me.Name & "'")
                        intLocationX = CInt(drA("LocationX"))
                        intLocationY = CInt(drA("LocationY"))
                        intSizeWidth = CInt(drA("SizeWidth"))
                        intSizeHeight = CInt(drA("SizeHeight"))

                        ' A zero width or height keeps the form's current size rather than
                        ' applying an empty one.
                        If intSizeWidth = 0 Or intSizeHeight = 0 Then
                            intSizeWidth = Me.Size.Width
                            intSizeHeight = Me.Size.Height
                        End If

                        ' The window is kept inside the combined screen area. With
                        ' iMostLeft=-1920, a saved X of -3000 becomes -1920.
                        If iMostLeft > intLocationX Then
                            intLocationX = iMostLeft
                        End If

                        If iMostTop > intLocationY Then
                            intLocationY = iMostTop
                        End If

                        ' With iScreenWidth=5760 and a width of 1024, a saved X of 5000 becomes
                        ' 5760-1024=4736, so the right edge stays on screen.
                        If (iScreenWidth - intSizeWidth) < intLocationX Then
                            intLocationX = iScreenWidth - intSizeWidth
                        End If

                        ' The same clamp applies vertically, against the lowest working-area
                        ' bottom.
                        If (iScreenHeight - intSizeHeight) < intLocationY Then
                            intLocationY = iScreenHeight - intSizeHeight
                        End If

                        Me.Location = New Point(intLocationX, intLocationY)
                        Me.Size = New Size(intSizeWidth, intSizeHeight)
                    Next

                    ' MaxForm has no FormName column, so this one flag is shared by every form
                    ' that uses the file, and the form that closed last sets it.
                    If dsFormSize.Tables("MaxForm").Rows(0)("Value") = 1 Then
                        Me.WindowState = FormWindowState.Maximized
                    End If
                Else
                    Call sbNewListViewColumnSize()
                End If
            Catch ex As Exception
                ' Any failure while reading or applying the file falls back to a fixed window of
                ' 1024x800 at 10,10 and is reported.
                Me.Location = New Point(10, 10)
                Me.Size = New Size(1024, 800)
                Call fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub frmMemberInfo_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If File.Exists(strXmlFileName) Then
                dsFormSize.Clear()
                dsFormSize.ReadXml(strXmlFileName)

                Dim intNo As Integer = 0
                Dim drError As DataRow
                Dim intLocationX As Integer = Me.Location.X
                Dim intLocationY As Integer = Me.Location.Y
                Dim intSizeWidth As Integer = Me.Size.Width
                Dim intSizeHeight As Integer = Me.Size.Height

                ' A maximized window saves 1024x800 instead of its full-screen size, so restoring
                ' it unmaximized gives a usable window. The maximized state itself is stored in
                ' MaxForm.
                If Me.WindowState = FormWindowState.Maximized Then
                    intSizeWidth = 1024
                    intSizeHeight = 800
                End If

                'MaxForm 데이타 삭제
                For intNo = dsFormSize.Tables("MaxForm").Rows.Count - 1 To 0 Step -1
                    ' Clearing MaxForm makes the row added below its only current row.
                    dsFormSize.Tables("MaxForm").Rows(intNo).Delete()
                Next

                'FormName 이 NULL  or "" 인것 삭제
                For intNo = dsFormSize.Tables("FormSize").[Select]("FormName=''").Length - 1 To 0 Step -1
                    ' Select is run again on each pass because deleted rows drop out of its
                    ' results. With 3 blank rows, indexes 2, 1 and 0 each remove the last
                    ' remaining match. This pass also removes the placeholder row written by
                    ' sbNewListViewColumnSize.
                    dsFormSize.Tables("FormSize").[Select]("FormName=''")(intNo).Delete()
                Next

                'DataTable에서 자기 자신의 컬럼들 찾아서 삭제.
                For intNo = dsFormSize.Tables("FormSize").[Select]("FormName='" & Me.Name & "'").Length - 1 To 0 Step -1
                    ' This form's old rows are removed, so after the add below exactly one current
                    ' row per form name remains.
                    dsFormSize.Tables("FormSize").[Select]("FormName='" & Me.Name & "'")(intNo).Delete()
                Next

                drError = dsFormSize.Tables("MaxForm").NewRow
                If Me.WindowState = FormWindowState.Maximized Then
                    drError("Value") = 1
                Else
                    drError("Value") = 0
                End If
                dsFormSize.Tables("MaxForm").Rows.Add(drError)

                drError = dsFormSize.Tables("FormSize").NewRow
                drError("FormName") = Me.Name
                drError("LocationX") = intLocationX
                drError("LocationY") = intLocationY
                drError("SizeWidth") = intSizeWidth
                drError("SizeHeight") = intSizeHeight
                dsFormSize.Tables("FormSize").Rows.Add(drError)
                ' WriteXml writes no schema, so on the next read the columns are inferred again
                ' and converted with CInt on load.
                dsFormSize.WriteXml(strXmlFileName)
            Else
                ' With no file, this close saves no geometry and only creates the default file.
                Call sbNewListViewColumnSize()
            End If
        Catch ex As Exception
            ' A corrupt or unreadable file is reported, deleted and rebuilt with defaults. Errors
            ' during the rebuild are ignored, so the next load or close tries again.
            Call fnErrorReport(Me.Text, ex)
            Try
                File.Delete(strXmlFileName)

                Call sbNewListViewColumnSize()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Drops every table in dsFormSize and writes a file with MaxForm Value "0" and one FormSize
    ''' row of empty strings, so both tables and all columns exist when the file is read later.
    ''' Errors are swallowed and leave the file as it was.
    ''' </summary>
    Private Sub sbNewListViewColumnSize()
        Try
            dsFormSize.Tables.Clear()
            Dim dtMaxForm As New DataTable("MaxForm", "MaxForm")
            Dim drMaxForm As DataRow
            dtMaxForm.Columns.Add("Value")
            drMaxForm = dtMaxForm.NewRow
            drMaxForm("Value") = "0"
            dtMaxForm.Rows.Add(drMaxForm)
            dsFormSize.Tables.Add(dtMaxForm)

            Dim dtColumnSize As New DataTable("FormSize", "FormSize")
            Dim drColumnSize As DataRow
            dtColumnSize.Columns.Add("FormName")
            dtColumnSize.Columns.Add("LocationX")
            dtColumnSize.Columns.Add("LocationY")
            dtColumnSize.Columns.Add("SizeWidth")
            dtColumnSize.Columns.Add("SizeHeight")
            drColumnSize = dtColumnSize.NewRow
            drColumnSize("FormName") = ""
            drColumnSize("LocationX") = ""
            drColumnSize("LocationY") = ""
            drColumnSize("SizeWidth") = ""
            drColumnSize("SizeHeight") = ""
            dtColumnSize.Rows.Add(drColumnSize)
            dsFormSize.Tables.Add(dtColumnSize)

            dsFormSize.WriteXml(strXmlFileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMemberModify_Click(sender As Object, e As EventArgs) Handles btnMemberModify.Click
        ' The form is passed along with the key. On True, setting the key again reloads the detail
        ' control with the changed data.
        If fnMemberModify(Me, intMemberKey) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnProgramAdd_Click(sender As Object, e As EventArgs) Handles btnProgramAdd.Click
        If fnMemberProgramAdd(intMemberKey) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnPaymentAdd_Click(sender As Object, e As EventArgs) Handles btnPaymentAdd.Click
        If fnMemberPaymentAdd(intMemberKey) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnMemberAttend_Click(sender As Object, e As EventArgs) Handles btnMemberAttend.Click
        If fnMemberAttendAdd(intMemberKey, 0, 0) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnReserveAdd_Click(sender As Object, e As EventArgs) Handles btnMemberReserve.Click
        If fnMemberReserveAdd(intMemberKey) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnMemberRefund_Click(sender As Object, e As EventArgs) Handles btnMemberRefund.Click
        If fnMemberRefundAdd(intMemberKey) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnDelayAdd_Click(sender As Object, e As EventArgs) Handles btnDelayAdd.Click
        If fnMemberDelayAdd(intMemberKey, 0) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnBodyAdd_Click(sender As Object, e As EventArgs) Handles btnMemberBodyAdd.Click
        If fnMemberBodyAdd(intMemberKey, 0) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnMemberPoint_Click(sender As Object, e As EventArgs) Handles btnMemberPointAdd.Click
        If fnMemberPointAdd(intMemberKey, 0) = True Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnSmsSend_Click(sender As Object, e As EventArgs) Handles btnSmsSend.Click
        ' Name and mobile come from the detail control as it currently shows them. The result is
        ' not checked and the control is not reloaded.
        fnMemberSmsSend(Me, intMemberKey, UcMemberInfoDetail1.fnGetMemberName, UcMemberInfoDetail1.fnGetMemberMobile)
    End Sub

    Private Sub btnMemberAuth_Click(sender As Object, e As EventArgs) Handles btnMemberAuth.Click
        ' The return value is ignored and the detail control is not reloaded.
        fnMemberAuth(Me, intMemberKey)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Close raises Closing, which saves the geometry.
        Me.Close()
    End Sub

    Private Sub pnlHidden_Click(sender As Object, e As EventArgs) Handles pnlHidden.Click
        pnlButtons.Visible = False
    End Sub
End Class
