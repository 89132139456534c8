' Builds the settings dialog. Load fills the category list, whose Tag letters decide which panel
' lvConfig_SelectedIndexChanged shows. It then fills the combo boxes and, in test login mode,
' disables most panels. Finally it selects the first category, or the category whose Tag matches
' the code given to the constructor.
Imports RiverControl
Partial Public Class frmConfigSystem
    Inherits GalnoZo.frm00ShowDialog

    ''' <summary>
    ''' Tag letter of the selected category, set on each selection change.
    ''' </summary>
    Dim strCurrentMenuIndex As String = ""
    ''' <summary>
    ''' Stays 0 here, so Load always selects the first list item, "발신번호".
    ''' </summary>
    Dim intDisplayIndex As Integer = 0
    ''' <summary>
    ''' Tag letter of a category to open first; empty means the default category.
    ''' </summary>
    Dim strSeedMenu As String = ""
    Dim intKey As Integer = 0
    Dim intGroupKey As Integer = 0
    Dim blnKtTestLoginTF As Boolean = True         ' KT 단말기 테스트 로그인 연결 성공 여부
    Sub New(Optional ByVal SeedMenu As String = "")
        InitializeComponent()
        strSeedMenu = SeedMenu
    End Sub

    Private Sub frmConfigSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim NewItem As ListViewItem

            ' Each Tag letter must match a Case in lvConfig_SelectedIndexChanged, or selecting the
            ' item shows no panel.
            NewItem = lvConfig.Items.Add("발신번호", 0) : NewItem.Tag = "G"
            NewItem = lvConfig.Items.Add("이노페이", 0) : NewItem.Tag = "S"
            ' Only statuses B, C, D or K add the "P" item, so otherwise the KSNET panel can never
            ' be shown and a "P" seed selects nothing.
            If VARS_KSNET.VAR_KSNET_STATUS.Equals("B") Or VARS_KSNET.VAR_KSNET_STATUS.Equals("C") Or VARS_KSNET.VAR_KSNET_STATUS.Equals("D") Or VARS_KSNET.VAR_KSNET_STATUS.Equals("K") Then  ' ksnet
                NewItem = lvConfig.Items.Add("KSNET", 0) : NewItem.Tag = "P"
            End If
            NewItem = lvConfig.Items.Add("포스결제", 0) : NewItem.Tag = "B"
            NewItem = lvConfig.Items.Add("전자영수증", 0) : NewItem.Tag = "E"
            NewItem = lvConfig.Items.Add("레코드온", 0) : NewItem.Tag = "R"
            NewItem = lvConfig.Items.Add("기타", 0) : NewItem.Tag = "H"
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Runs after the Try, so combos are filled even if building the list failed.
        Call update_combo()
        Call update_info()

        ' pnlStartUp is not disabled, so the "기타" settings stay editable in test mode.
        If VARS.VARS_LOGIN_TEST_MODE_TF Then
            pnlCid.Enabled = False
            pnlInnoPay.Enabled = False
            pnlKsCat.Enabled = False
            pnlIcReader.Enabled = False
            pnlEReceipt.Enabled = False
            pnlRecordOn.Enabled = False
        End If

        ' Selecting raises lvConfig_SelectedIndexChanged, which makes the matching panel visible.
        lvConfig.Items(intDisplayIndex).Selected = True

        If strSeedMenu.Length > 0 Then
            ViewPnlConfig(strSeedMenu)
        End If
    End Sub
    Private Sub update_combo()
        ' RcCode pairs the displayed text with a stored code; "Z" means not used.
        cboCidDiv.Items.Add(New RcCode("사용 안 함", "Z"))
        cboCidDiv.Items.Add(New RcCode("KT", "A"))
        cboCidDiv.Items.Add(New RcCode("LG", "B"))
        cboCidDiv.SelectedIndex = 0

        fnSetAutoComboSmsSender(cboUnRegSmsNumber, "발신번호 선택")

        cboCidAlertTime.Items.Add(New RcCode("10초", "10"))
        cboCidAlertTime.Items.Add(New RcCode("30초", "30"))
        cboCidAlertTime.Items.Add(New RcCode("60초", "60"))
        ' "-1" stands for an alert that stays visible.
        cboCidAlertTime.Items.Add(New RcCode("계속 보여줌", "-1"))
        ' Defaults to 30 seconds.
        cboCidAlertTime.SelectedIndex = 1

        fnSetAutoComboSmsSender(cboUnRegSmsNumber, "발신번호 선택")

        fnSetAutoComboKsCatId(cboKsCatId, "단말기 선택")
        ' Enabled only when the checkbox is both checked and enabled at this moment.
        cboKsCatId.Enabled = chkKsCatUseTF.Checked And chkKsCatUseTF.Enabled

        ' The code is a day offset added after one month: 0 or -1.
        cboOneMonthCase.Items.Add(New RcCode("기준일 + 1개월", 0))
        cboOneMonthCase.Items.Add(New RcCode("기준일 + 1개월 - 1일", -1))
        cboOneMonthCase.SelectedIndex = 0

        ' Values are Windows code page numbers.
        cboExcelCodePage.Items.Add(New RcCode("UTF-8", 65001))
        cboExcelCodePage.Items.Add(New RcCode("EUC-KR", 949))
        cboExcelCodePage.SelectedIndex = 0
    End Sub

    Private Sub lvConfig_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvConfig.SelectedIndexChanged
        ' Clearing the selection also raises this event, and SelectedItems(0) would fail with no
        ' item.
        If lvConfig.SelectedItems.Count = 0 Then Return

        Try
            strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString
            intKey = 0
            ' Hide every panel first so only one is visible; an unmatched Tag leaves all hidden.
            pnlCid.Visible = False
            pnlInnoPay.Visible = False
            pnlKsCat.Visible = False
            pnlIcReader.Visible = False
            pnlEReceipt.Visible = False
            pnlRecordOn.Visible = False
            pnlStartUp.Visible = False
            Select Case strCurrentMenuIndex
                Case "G" : pnlCid.Visible = True
                Case "S" : pnlInnoPay.Visible = True
                Case "P" : pnlKsCat.Visible = True
                Case "B" : pnlIcReader.Visible = True
                Case "E" : pnlEReceipt.Visible = True
                Case "R" : pnlRecordOn.Visible = True
                Case "H" : pnlStartUp.Visible = True
            End Select
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub ViewPnlConfig(ByVal ItemIndex As String)
        ' Selects the first item whose Tag equals the code; no match changes nothing.
        For Each lvwIndex As ListViewItem In lvConfig.Items
            If lvwIndex.Tag.ToString = ItemIndex Then
                lvwIndex.Selected = True
                Exit For
            End If
        Next
    End Sub

End Class
