' Builds the settings dialog's menu as list items tagged with letter codes, fills the combos and
' the user and company details, then locks controls in demo mode or for non-admin sub-users.
' Selecting an item hides every panel and shows the one that matches its tag; tag "C" also loads
' payment data. At the end of Load the item at intDisplayIndex is selected, and a seed tag passed
' to the constructor then moves the selection to its item.
Partial Public Class frmConfigMyPage
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Tag of the most recently selected menu item, set by the selection handler.
    ''' </summary>
    Private strCurrentMenuIndex As String = ""
    ''' <summary>
    ''' Index of the item selected at the end of Load; 0 is the first item added, tag "A".
    ''' </summary>
    Private intDisplayIndex As Integer = 0
    ''' <summary>
    ''' Menu tag to open on load; when it is empty, the default item stays selected.
    ''' </summary>
    Private strSeedMenu As String = ""
    Private intKey As Integer = 0
    Private intPayKey As Integer = 0
    Private blnCompanyTF As Boolean = False
    Private intSmsIdx As Integer = 0
    Private dtpRegDate As DateTime = Now()

    Public Sub New(Optional SeedMenu As String = "")
        InitializeComponent()
        strSeedMenu = SeedMenu
    End Sub

    Private Sub frmConfigMyPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The Tag codes, not the display text, are what the selection handler and
            ' ViewPnlConfig match on.
            lvConfig.Items.Add("내 정보", 0).Tag = "A"
            lvConfig.Items.Add("매장 정보", 0).Tag = "J"
            lvConfig.Items.Add("사업자 정보", 0).Tag = "B"
            lvConfig.Items.Add("알림 설정", 0).Tag = "I"
            ' The payment item is added only when the login user key is 0 or admin permission is
            ' set.
            If (VARS_LOGIN_LOGINUSER_KEY = 0) Or VARS_ADMIN_PERMIT_TF Then
                lvConfig.Items.Add("결제 내역", 0).Tag = "C"
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' These calls sit outside the Try, so their exceptions are not passed to fnErrorReport
        ' here.
        update_combo()
        update_info()
        update_company()

        ' Runs after update_info, so the demo text overwrites whatever was loaded into the email
        ' box.
        If VARS_LOGIN_TEST_MODE_TF = True Then
            txtUserEmailId.Text = "데모 모드"
            txtUserTel.Enabled = False
            txtUserMobile.Enabled = False
            btnMobileAuth.Enabled = False
            txtUserEmail.Enabled = False
            cboUserDiv.Enabled = False
            cboAddrIdx.Enabled = False
            btnShopInfoModify.Enabled = False
            btnCompanyInfoModify.Enabled = False
            btnUserNameAuth.Enabled = False
            btnPgReceipt.Enabled = False
            btnReceipt.Enabled = False
            btnTranReceipt.Enabled = False
            chkUnknownIpMobileTF.Enabled = False
            btnUserPasswordChange.Enabled = False
        End If

        ' This is the negation of the payment check, so these users can view the panels but not
        ' edit them.
        If (VARS_LOGIN_LOGINUSER_KEY <> 0) And (Not VARS_ADMIN_PERMIT_TF) Then
            pnlUserInfo.Enabled = False
            pnlShopInfo.Enabled = False
            pnlCompanyInfo.Enabled = False
        End If

        ' Setting Selected raises SelectedIndexChanged, which shows the panel for that item.
        lvConfig.Items.Item(intDisplayIndex).Selected = True

        If strSeedMenu.Length > 0 Then
            ViewPnlConfig(strSeedMenu)
        End If
    End Sub

    Private Sub update_combo()
        FUNC_COMBO.fnSetAutoComboUserDiv(cboUserDiv, "업종 분류 선택")

        RiverControl.RcCombo.fnSetComboWeatherArea(cboAddrIdx, "지역 선택")
        FUNC_COMBO.fnSetAutoComboPushReceiver(cboPushLoginTF, "")
        FUNC_COMBO.fnSetAutoComboPushReceiver(cboPushNewMemTF, "")
        FUNC_COMBO.fnSetAutoComboPushReceiver(cboPushPaymentTF, "")
        FUNC_COMBO.fnSetAutoComboPushReceiver(cboPushAttendTF, "")
        FUNC_COMBO.fnSetAutoComboPushReceiver(cboPushDelayTF, "")
    End Sub

    Private Sub lvConfig_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvConfig.SelectedIndexChanged
        ' The event also fires when the selection is cleared, with no items selected.
        If lvConfig.SelectedItems.Count = 0 Then Exit Sub
        Try
            strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString
            ' Every panel is hidden first so that only the matched panel remains visible.
            pnlUserInfo.Visible = False
            pnlShopInfo.Visible = False
            pnlCompanyInfo.Visible = False
            pnlConfigAutoPush.Visible = False
            pnlSecurity.Visible = False
            pnlUserPayment.Visible = False

            Select Case strCurrentMenuIndex
                Case "A"
                    pnlUserInfo.Visible = True
                Case "J"
                    pnlShopInfo.Visible = True
                Case "B"
                    pnlCompanyInfo.Visible = True
                Case "I"
                    pnlConfigAutoPush.Visible = True
                Case "S"
                    pnlSecurity.Visible = True
                Case "C"
                    pnlUserPayment.Visible = True
                    ' Payment data reloads each time this item is selected.
                    update_payment()
            End Select
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first item whose tag matches; with no match, the current selection is kept.
    ''' </summary>
    Private Sub ViewPnlConfig(ItemIndex As String)
        For Each itm As ListViewItem In lvConfig.Items
            If itm.Tag.ToString = ItemIndex Then
                itm.Selected = True
                Exit For
            End If
        Next
    End Sub

End Class
