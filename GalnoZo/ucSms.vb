' Designer-generated partial user control, derived from uc00UserControl, that exposes a
' MemberPhoneCall event to its host.
Imports WMPLib
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.ComponentModel.DefaultEvent("MemberPhoneCall")>
Partial Public Class ucSms
    Inherits GalnoZo.uc00UserControl

    '디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As the DefaultEvent, double-clicking this control in the designer generates a handler for
    ''' this event.
    ''' </summary>
    Public Event MemberPhoneCall As MemberPhoneCallEventHandler		'상담회원사용자  더블클릭 시

End Class
