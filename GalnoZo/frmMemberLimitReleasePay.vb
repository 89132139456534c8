' Lets a user pick a paid tier that raises their member-registration limit and works out what it
' costs. On load, update_info reads the current member count and limit, then lists the tiers
' offered for that limit along with a running total of their prices. Choosing a row in the list
' stores its LimitIdx and the summed price of every row up to and including it. OK closes the
' dialog only once a tier is chosen, and the caller then reads fnGetPayPrice and fnGetLimitIdx.
Imports RiverControl

Public Class frmMemberLimitReleasePay
    Dim blnCompanyInfoValidTF As Boolean = False

    Private intCurrentLimit As Integer = 0
    Private intLimitIdx As Integer = 0
    Private intPayPrice As Integer = 0
    Private strPayType As String = "A"

    Private Sub frmConfigSmsRecharge_Load(sender As Object, e As EventArgs) Handles Me.Load
        update_info()

        ' Setting DialogResult here closes the dialog before it is shown. Yes tells the caller to
        ' start identity verification instead of payment, and Exit Sub stops the Cancel checks
        ' below from overwriting that result.
        If VARS.VARS_LOGIN_NAME_AUTH_TF = False And intCurrentLimit = 100 Then
            If FUNC_MSGBOX.ShowMsg("본인인증을 완료하면 회원이 1,000명으로 늘어나게 됩니다. 지금 본인인증을 진행하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                Exit Sub
            End If
        End If

        If VARS.VARS_LOGIN_NAME_AUTH_TF = False Then
            FUNC_MSGBOX.ShowMsg("본인인증을 하지 않은 경우 결제를 진행할 수 없습니다.", MsgBoxStyle.Exclamation)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If

        ' A limit of -1 means unlimited, so there is no higher tier to buy.
        If intCurrentLimit = -1 Then
            FUNC_MSGBOX.ShowMsg("현재 무제한 회원 등록이 가능한 상태로 더이상 제한을 늘릴 수 없습니다.", MsgBoxStyle.Exclamation)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Public Function fnGetPayPrice() As Integer
        Return intPayPrice
    End Function

    Public Function fnGetLimitIdx() As Integer
        Return intLimitIdx
    End Function

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_USEINFO_SELECT", {
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                })

            ' If more than one row comes back, the last row's values win. If none come back,
            ' intCurrentLimit stays 0.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtMemberCount.Text = dr("MemberCount").ToString & "명"
                    intCurrentLimit = dr("MemberLimit")

                    If intCurrentLimit = -1 Then
                        txtMemberLimit.Text = "무제한"
                    Else
                        txtMemberLimit.Text = RcUserLib.fnFormatComma(intCurrentLimit) & "명"
                    End If
                Next
            End If

            ' The tiers are looked up with the limit just read, so intCurrentLimit has to be set
            ' before this call.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_VITAMIN_MEMBERLIMIT_SELECT", {
                New SqlClient.SqlParameter("@CurrentLimit", intCurrentLimit)
                })

            lvMemberLimit.BeginUpdate()
            lvMemberLimit.Items.Clear()

            Dim allSumPayPrice As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvMemberLimit.Items.Add(dr("LimitIdx").ToString & "단계")
                        .UseItemStyleForSubItems = False

                        ' The whole row goes in Tag so the selection handler can read LimitIdx,
                        ' ReleaseLimit and PayPrice without another query.
                        .Tag = New RiverControl.RcCode("", dr)

                        If dr("ReleaseLimit") = -1 Then
                            .SubItems.Add("무제한")
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma(dr("ReleaseLimit")))
                        End If

                        ' The last column shows the running total. For example, tier prices of
                        ' 10,000 and 20,000 show 10,000 and 30,000, which is what selecting the
                        ' second row charges.
                        allSumPayPrice += dr("PayPrice")

                        .SubItems.Add(RcUserLib.fnFormatComma(dr("PayPrice")))
                        .SubItems.Add(RcUserLib.fnFormatComma(allSumPayPrice))
                    End With
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMemberLimit.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The controls are disabled before validation, and the caller re-enables them on both the
    ''' failure and the success path.
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        Me.pnlMain.Enabled = False
        Me.btnOk.Enabled = False
        Me.btnCancel.Enabled = False
        fnFormValidCheck = True

        ' intLimitIdx is 0 until a row has been selected.
        If intLimitIdx = 0 Then
            FUNC_MSGBOX.ShowMsg("해제할 단계를 목록에서 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Closing with OK hands the stored tier and price to the caller through the two getter
            ' functions.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvMemberLimit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMemberLimit.SelectedIndexChanged
        ' A selection change also fires while a row is being deselected, and then nothing is
        ' selected.
        If lvMemberLimit.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Try
            Dim i As Integer = 0
            Dim idx As Integer = lvMemberLimit.SelectedItems(0).Index

            Dim intReleaseLimit As Integer = 0

            intLimitIdx = RiverControl.RcCode.fnCtype(lvMemberLimit.SelectedItems(0).Tag).fnCode("LimitIdx")
            intReleaseLimit = RiverControl.RcCode.fnCtype(lvMemberLimit.SelectedItems(0).Tag).fnCode("ReleaseLimit")

            ' Buying a tier means paying for every earlier tier as well, so the price is summed
            ' from the first row through the selected index. This relies on the list keeping the
            ' order the query returned.
            intPayPrice = 0
            For i = 0 To idx
                intPayPrice += CInt(RiverControl.RcCode.fnCtype(lvMemberLimit.Items(i).Tag).fnCode("PayPrice"))
            Next

            If intReleaseLimit = -1 Then
                txtReleaseCount.Text = "무제한"
            Else
                txtReleaseCount.Text = RcUserLib.fnFormatComma(intReleaseLimit) & "명"
            End If

            txtPaymentMoney.Text = RcUserLib.fnFormatComma(intPayPrice) & "원"
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
