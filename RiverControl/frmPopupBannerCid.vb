''' <summary>Advertises the caller-ID link; OK asks the caller to open the caller-ID settings.</summary>
Public Class frmPopupBannerCid
    Inherits frmRcDialog

    Public Sub New(iconProgram As Icon)
        fnSetNotice("발신번호 표시(CID) 안내", iconProgram,
                    "전화가 오면 누구인지 바로 확인하세요." & vbCrLf & vbCrLf &
                    "발신번호 표시(CID) 장치나 인터넷 전화를 연결하면 전화가 올 때 회원의 이름, 이용권, 만료일이 화면에 바로 나타나고 " &
                    "통화 내역이 회원별로 기록됩니다.",
                    "지금 설정하기", "닫기")
    End Sub

    ''' <summary>The caller shows it only where no caller-ID line is set up, so it is always due.</summary>
    Public ReadOnly Property fnGetShowValidTF As Boolean
        Get
            Return True
        End Get
    End Property
End Class
