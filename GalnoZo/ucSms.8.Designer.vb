Imports RiverControl

Partial Class ucSms
    Inherits uc00UserControl

    Friend WithEvents btnFaxSearch As RiverControl.RiverButton
    Friend WithEvents txtFaxKeyword As RiverControl.RiverTextBox
    Public WithEvents Panel12 As System.Windows.Forms.Panel
    Public WithEvents btnFaxMemberPopup As RiverControl.RiverButtonTop
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents btnFaxDetail As RiverControl.RiverButtonTop
    Public WithEvents btnFaxCancel As RiverControl.RiverButtonTop
    Public WithEvents btnFaxRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnFaxExcel As RiverControl.RiverButtonTop
    Friend WithEvents tab080Deny As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel3 As RiverControl.RiverPanel
    Friend WithEvents lvDenyList As RiverControl.RiverLsitView
    Friend WithEvents chMemberNoBank As System.Windows.Forms.ColumnHeader
    Friend WithEvents chMemberNameBank As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNickNameBank As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDenyMemberGroup As System.Windows.Forms.ColumnHeader
    Friend WithEvents chGenderBank As System.Windows.Forms.ColumnHeader
    Friend WithEvents chMobile1Bank As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents slDeny As RiverControl.rcStatusLabel
    Public WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents btnDenyKeyword As RiverControl.RiverButton
    Friend WithEvents txtDenyKeyword As RiverControl.RiverTextBox
    Public WithEvents Panel17 As System.Windows.Forms.Panel
    Public WithEvents btnDenyMemberModify As RiverControl.RiverButtonTop
    Public WithEvents btnDenyCall As RiverControl.RiverButtonTop
    Public WithEvents btnDenySms As RiverControl.RiverButtonTop
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents btnDenyMemberPopup As RiverControl.RiverButtonTop
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents btnDenyRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnDenyExcel As RiverControl.RiverButtonTop
    Friend WithEvents cboRcvUserName As RiverControl.RiverCombo
    Friend WithEvents dtpCallDate As RiverControl.rcDateTermSearch
    Friend WithEvents cboSendSender As RiverControl.RiverCombo
    Friend WithEvents dtpSendDate As RiverControl.rcDateTermSearch
    Friend WithEvents chkSendingViewTF As RiverControl.rcCheckBox
    Public WithEvents btnNameAuth As RiverControl.RiverButtonTop
    Public WithEvents btnMemberPopup As RiverControl.RiverButtonTop
    Friend WithEvents btnSmsSend As RiverControl.RiverButton
    Friend WithEvents lblAdverFooter As Label
    Friend WithEvents lblAdverHeader As Label
    Friend WithEvents pnlKakaoButton As Panel
    Friend WithEvents RiverPanel11 As RiverControl.RiverPanel
    Friend WithEvents txtKaKaoButton As Label
    Friend WithEvents lblKakaoTalk As Label
    Friend WithEvents slSmsMember As rcStatusLabel
    Friend WithEvents btnAttachLinkButton As RiverButton
End Class
