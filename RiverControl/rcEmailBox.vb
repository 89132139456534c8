''' <summary>
''' An e-mail address editor: the user ID, "@" and the mail server, picked from a list or typed.
''' </summary>
Public Class rcEmailBox
    Inherits UserControl

    Private txtUserID As New TextBox With {.Dock = DockStyle.Left, .Width = 140}
    Private lblAt As New Label With {.Dock = DockStyle.Left, .Text = "@", .Width = 20, .TextAlign = ContentAlignment.MiddleCenter}
    Private cboServer As New ComboBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        cboServer.Items.AddRange(New String() {"naver.com", "daum.net", "hanmail.net", "gmail.com", "nate.com", "kakao.com"})
        Controls.Add(cboServer)
        Controls.Add(lblAt)
        Controls.Add(txtUserID)
    End Sub

    Public Property fnSetUserID As String
        Get
            Return txtUserID.Text.Trim
        End Get
        Set(value As String)
            txtUserID.Text = value
        End Set
    End Property

    Public Property fnSetMailServer As String
        Get
            Return cboServer.Text.Trim
        End Get
        Set(value As String)
            cboServer.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The whole address, "" while no user ID is typed. Setting splits it at the last "@".
    ''' </summary>
    Public Property fnSetEmailAddress As String
        Get
            If fnSetUserID.Length = 0 Then Return ""
            Return fnSetUserID & "@" & fnSetMailServer
        End Get
        Set(value As String)
            Dim intAt As Integer = value.LastIndexOf("@")
            fnSetUserID = If(intAt < 0, value, value.Substring(0, intAt))
            fnSetMailServer = If(intAt < 0, "", value.Substring(intAt + 1))
        End Set
    End Property
End Class
