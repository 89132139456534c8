''' <summary>
''' Mobile gift-voucher sending for one member or for the ticked members of a list, paid from the
''' gift-shop balance (RcGiftShop.fnGetMoney). A voucher is a paid outside service that is not
''' connected here, so a send is refused: with no balance as unpaid, otherwise as unavailable.
''' strSendResult stays "" unless a send went out ("OK").
''' </summary>
Public Class frmGiftShop
    Inherits frmRcDialog

    Public Property intProjectKey As Integer = 0
    Public Property intUserKey As Integer = 0
    Public Property intMemberKey As Integer = 0
    Public Property intMemberPoint As Integer = -1
    Public Property strUserName As String = ""
    Public Property strUserMobile As String = ""
    Public Property strMemberName As String = ""
    Public Property strMemberMobile As String = ""
    Public Property lvSourceList As ListView = Nothing

    Public Property strSendResult As String = ""
    Public Property strSendGoodsName As String = ""
    Public Property intSendGoodsPrice As Integer = 0
    Public Property intSendCount As Integer = 0

    Private lblMoney As Label
    Private lstTarget As ListBox
    Private intMoney As Integer = 0

    Public Sub New()
        sbSetForm(RcGiftShop.GIFTSHOP_MSG_TITLE, Nothing, 360, 300)
        lblMoney = fnAddLabel("", 12, 12, 336, 22, True)
        fnAddLabel("받는 사람", 12, 42, 336, 20)
        lstTarget = New ListBox With {.Location = New Point(12, 64), .Size = New Size(336, 180), .IntegralHeight = False}
        Controls.Add(lstTarget)
        Dim btnSend As RiverButton = fnAddButton("선물 보내기", 162, 258, 90)
        AddHandler btnSend.Click, AddressOf btnSend_Click
        CancelButton = fnAddButton("닫기", 258, 258, 90, DialogResult.Cancel)
    End Sub

    Private Sub frmGiftShop_Load(sender As Object, e As EventArgs) Handles Me.Load
        If lvSourceList IsNot Nothing Then
            For Each item As ListViewItem In lvSourceList.CheckedItems
                lstTarget.Items.Add(item.Text)
            Next
        ElseIf intMemberKey > 0 Then
            lstTarget.Items.Add(strMemberName & " (" & strMemberMobile & ")")
        End If
        intMoney = RcGiftShop.fnGetMoney(intProjectKey, intUserKey)
        lblMoney.Text = "기프트샵 잔액: " & RcUserLib.fnFormatComma(intMoney) & "원"
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs)
        If lstTarget.Items.Count = 0 Then
            MsgBox("선물을 받을 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation, RcGiftShop.GIFTSHOP_MSG_TITLE)
        ElseIf intMoney <= 0 Then
            MsgBox("기프트샵 잔액이 부족하여 선물을 보낼 수 없습니다. 충전 후 이용하여 주세요.", MsgBoxStyle.Exclamation, RcGiftShop.GIFTSHOP_MSG_TITLE)
        Else
            MsgBox("지금은 선물 발송 서비스를 이용할 수 없습니다. 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation, RcGiftShop.GIFTSHOP_MSG_TITLE)
        End If
    End Sub
End Class
