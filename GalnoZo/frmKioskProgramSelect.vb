Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Kiosk: the member holds several programs in progress; the member picks the one to check in
''' with (fnGetProgramKey).
''' </summary>
Public Class frmKioskProgramSelect
    ''' <summary>
    ''' The member whose programs are listed; it is set once in the constructor and passed to the
    ''' query.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Stays 0 until a row is confirmed; callers read it through fnGetProgramKey after an OK
    ''' result.
    ''' </summary>
    Private intProgramKey As Integer = 0

    Public Sub New(MemberKey As Integer)
        InitializeComponent()
        intMemberKey = MemberKey
    End Sub

    Public ReadOnly Property fnGetProgramKey As Integer
        Get
            Return intProgramKey
        End Get
    End Property

    Private Sub frmKioskProgramSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only this member's programs with ProductStatus "진행" are returned, and they go into
            ' the shared dt.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberKey", intMemberKey),
                                            New SqlParameter("@ProductStatus", "진행"))
            For Each row As DataRow In dt.Rows
                With lvSelect.Items.Add(row("ProductName").ToString)
                    .Tag = New RcCode("", row)
                    ' The period column joins the formatted start and end dates with " ~ ". CDate
                    ' of a DBNull date throws, and the Catch then reports it, leaving the rows
                    ' added so far.
                    .SubItems.Add(RcUserLib.fnFormatDate(CDate(row("StartDate"))) & " ~ " & RcUserLib.fnFormatDate(CDate(row("EndDate"))))
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click, lvSelect.DoubleClick
        ' Double-clicking the list runs this too. With no selection the dialog stays open.
        If lvSelect.SelectedItems.Count = 0 Then Exit Sub
        ' ProgramKey is read from the row kept in Tag; the OK result closes the dialog.
        intProgramKey = CInt(RcCode.fnCtype(lvSelect.SelectedItems(0).Tag).fnCodeRow("ProgramKey"))
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
