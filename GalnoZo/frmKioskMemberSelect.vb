Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Kiosk: several members match the typed phone digits; the member picks one (fnGetMemberKey).
''' </summary>
Public Class frmKioskMemberSelect
    ''' <summary>
    ''' The digits typed on the kiosk, passed unchanged to the member search as its keyword.
    ''' </summary>
    Private strMobile As String = ""
    ''' <summary>
    ''' Stays 0 until a row is confirmed, so a caller that reads fnGetMemberKey after the dialog is
    ''' cancelled gets 0, and frmKioskReserve then opens no booking form.
    ''' </summary>
    Private intMemberKey As Integer = 0

    Public Sub New(Mobile As String)
        InitializeComponent()
        strMobile = Mobile
    End Sub

    Public ReadOnly Property fnGetMemberKey As Integer
        Get
            Return intMemberKey
        End Get
    End Property

    Private Sub frmKioskMemberSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The result goes into the shared dt rather than a local table. Each matching row becomes
        ' one list item, in the order the procedure returns them.
        Try
            ' SearchOption 4 is frmMemberSearch's 연락처 search.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_SEARCH",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                            New SqlParameter("@MemberStatus", ""),
                                            New SqlParameter("@SearchOption", 4),
                                            New SqlParameter("@SearchKeyword", strMobile))
            For Each row As DataRow In dt.Rows
                ' Only the last four digits are shown on the shared kiosk screen.
                Dim strPhone As String = row("Mobile").ToString
                ' The item text is the member name. Tag keeps the whole row wrapped in RcCode, so
                ' btnOk_Click can read MemberKey without a second query.
                With lvSelect.Items.Add(row("MemberName").ToString)
                    .Tag = New RcCode("", row)
                    ' Strings.Right returns the whole string when it is shorter than four
                    ' characters, so "123" is shown as "****-123".
                    .SubItems.Add("****-" & Strings.Right(strPhone, 4))
                End With
            Next
        Catch ex As Exception
            ' On failure the error is reported and the list keeps whatever rows were added before
            ' it; the dialog stays open.
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click, lvSelect.DoubleClick
        ' Double-clicking the list runs this too. With nothing selected it returns and the dialog
        ' stays open.
        If lvSelect.SelectedItems.Count = 0 Then Exit Sub
        ' MemberKey comes from the row stored in Tag. Setting DialogResult closes the modal dialog
        ' with OK.
        intMemberKey = CInt(RcCode.fnCtype(lvSelect.SelectedItems(0).Tag).fnCodeRow("MemberKey"))
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
