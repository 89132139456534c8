' Builds the settings menu as a ListView of ten categories and shows the matching settings panel
' when one is selected. Load fills the list, but only when VARS_LOGIN_LOGINUSER_KEY is 0 or
' VARS_ADMIN_PERMIT_TF is set, then selects the item at intDisplayIndex. That selection raises
' lvConfig_SelectedIndexChanged, which reads the item's one-letter Tag, hides every panel, shows
' one and calls its update_ loaders. ViewPnlConfig reaches the same handler by selecting an item
' by its Tag letter.
Partial Public Class frmConfigBasic
    Inherits frm00ShowDialog

    Private Sub frmConfigBasic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            If VARS_LOGIN_LOGINUSER_KEY = 0 Or VARS_ADMIN_PERMIT_TF Then
                Dim objListViewItem As ListViewItem
                ' Each item uses image index 0, and its Tag letter is the key the selection
                ' handler switches on, so the letters need not follow the display order.
                objListViewItem = lvConfig.Items.Add("프로그램", 0)
                objListViewItem.Tag = "B"
                objListViewItem = lvConfig.Items.Add("코치", 0)
                objListViewItem.Tag = "M"
                objListViewItem = lvConfig.Items.Add("코칭", 0)
                objListViewItem.Tag = "G"
                objListViewItem = lvConfig.Items.Add("사물함", 0)
                objListViewItem.Tag = "C"
                objListViewItem = lvConfig.Items.Add("운동복", 0)
                objListViewItem.Tag = "D"
                objListViewItem = lvConfig.Items.Add("그룹", 0)
                objListViewItem.Tag = "A"
                objListViewItem = lvConfig.Items.Add("할인", 0)
                objListViewItem.Tag = "F"
                objListViewItem = lvConfig.Items.Add("운동 목적", 0)
                objListViewItem.Tag = "J"
                objListViewItem = lvConfig.Items.Add("유입 경로", 0)
                objListViewItem.Tag = "K"
                objListViewItem = lvConfig.Items.Add("금융 기관", 0)
                objListViewItem.Tag = "E"

            End If

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        Finally
            ' Restored in Finally so the wait cursor is cleared even after an error.
            Cursor = Cursors.Default
        End Try
        ' Runs outside the Try, so intDisplayIndex must lie between 0 and Count - 1; an empty list
        ' skips this and leaves every panel hidden.
        If lvConfig.Items.Count > 0 Then lvConfig.Items(intDisplayIndex).Selected = True

    End Sub

    Private Sub lvConfig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvConfig.SelectedIndexChanged

        ' The event also fires when the selection is cleared, leaving no item to read.
        If lvConfig.SelectedItems.Count = 0 Then Return

        Try
            strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString
            intKey = 0

            ' Every panel is hidden first so that only the one chosen below stays visible.
            pnlLoginUser.Visible = False
            pnlGroupList.Visible = False
            pnlProductList.Visible = False
            pnlCoachTemp.Visible = False
            pnlLockerList.Visible = False
            pnlWearList.Visible = False
            pnlDiscountList.Visible = False
            pnlRegReasonList.Visible = False
            pnlAdverChannelList.Visible = False
            pnlBankList.Visible = False

            Select Case strCurrentMenuIndex
                Case "M"
                    pnlLoginUser.Visible = True
                    update_loginuser()
                Case "A"
                    pnlGroupList.Visible = True
                    update_group()
                Case "B"
                    pnlProductList.Visible = True
                    update_product_group()
                    update_product()
                Case "G"
                    pnlCoachTemp.Visible = True
                    update_coach_div()
                    update_coach_temp()
                Case "C"
                    pnlLockerList.Visible = True
                    update_locker()
                Case "D"
                    pnlWearList.Visible = True
                    update_wear()
                Case "F"
                    pnlDiscountList.Visible = True
                    update_discount()
                Case "E"
                    pnlBankList.Visible = True
                    update_bank()
                Case "J"
                    pnlRegReasonList.Visible = True
                    update_regreason()
                Case "K"
                    pnlAdverChannelList.Visible = True
                    update_adverchannel()
            End Select

        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the first item whose Tag matches ItemIndex raises SelectedIndexChanged, which
    ''' opens that panel; an unknown letter changes nothing.
    ''' </summary>
    Private Sub ViewPnlConfig(ByVal ItemIndex As String)
        For Each fromItem As ListViewItem In lvConfig.Items
            If fromItem.Tag.ToString = ItemIndex Then
                fromItem.Selected = True
                Exit For
            End If
        Next
    End Sub

End Class
