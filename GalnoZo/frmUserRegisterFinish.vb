' Collects a newly registered user's details and saves the happy-call deny checkbox whenever it
' changes. The constructor stores the values, Load copies them into the text boxes, and each
' checkbox change sends one server request keyed by the user key.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmUserRegisterFinish

    Private intUserKey As Integer = 0
    Private strUserName As String = ""
    Private strCompanyTitle As String = ""
    Private strUserId As String = ""
    ''' <summary>
    ''' Re-entry guard, because putting the checkbox back raises CheckedChanged again.
    ''' </summary>
    Private blnCheckChange As Boolean = False
    Public Sub New(UserKey As Integer, UserName As String, CompanyTitle As String, UserId As String)
        InitializeComponent()

        intUserKey = UserKey
        strUserName = UserName
        strCompanyTitle = CompanyTitle
        strUserId = UserId
    End Sub
    Private Sub frmUserRegisterFinish_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUserName.Text = strUserName
        txtCompanyTitle.Text = strCompanyTitle
        txtUserId.Text = strUserId
    End Sub
    Private Sub chkHappyCallDenyTF_CheckedChanged() Handles chkHappyCallDenyTF.CheckedChanged
        Try
            If blnCheckChange = True Then Return
            blnCheckChange = True

            ' A scalar result below zero counts as failure, so the box is flipped back to its
            ' prior state.
            If CInt(DBREQ.fnGetServerReqScalar("CS_USER_MANAGE_UPDATE_HAPPYCALL_DENY", New SqlParameter("@UserKey", intUserKey),
                                         New SqlParameter("@HappyCallDenyTF", chkHappyCallDenyTF.Checked))) < 0 Then
                chkHappyCallDenyTF.Checked = Not chkHappyCallDenyTF.Checked
            End If
        Catch ex As Exception
            chkHappyCallDenyTF.Checked = Not chkHappyCallDenyTF.Checked
            ShowMsg("설정을 저장하지 못하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
        Finally
            ' Cleared in Finally so later clicks are saved even after an exception.
            blnCheckChange = False
        End Try
    End Sub
End Class
