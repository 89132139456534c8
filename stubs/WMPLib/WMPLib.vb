' Stands in for the Windows Media Player COM control (WMPLib interop), which does not run off Windows.
' Only the members the program calls: URL, settings.volume, controls.play/stop and playState.
' It plays nothing; playState follows play and stop. (RootNamespace WMPLib)
Public Enum WMPPlayState
    wmppsUndefined = 0
    wmppsStopped = 1
    wmppsPaused = 2
    wmppsPlaying = 3
    wmppsScanForward = 4
    wmppsScanReverse = 5
    wmppsBuffering = 6
    wmppsWaiting = 7
    wmppsMediaEnded = 8
    wmppsTransitioning = 9
    wmppsReady = 10
    wmppsReconnecting = 11
    wmppsLast = 12
End Enum

Public Interface IWMPSettings
    Property volume As Integer
End Interface

Public Interface IWMPControls
    Sub play()
    Sub [stop]()
End Interface

Public Class WindowsMediaPlayer
    Implements IWMPSettings, IWMPControls

    Public Property URL As String = ""
    Public Property playState As WMPPlayState = WMPPlayState.wmppsUndefined
    Private intVolume As Integer = 50

    Public ReadOnly Property settings As IWMPSettings
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property controls As IWMPControls
        Get
            Return Me
        End Get
    End Property

    Private Property volume As Integer Implements IWMPSettings.volume
        Get
            Return intVolume
        End Get
        Set(value As Integer)
            intVolume = Math.Max(0, Math.Min(100, value))
        End Set
    End Property

    Private Sub play() Implements IWMPControls.play
        If URL <> "" Then playState = WMPPlayState.wmppsPlaying
    End Sub

    Private Sub [stop]() Implements IWMPControls.stop
        playState = WMPPlayState.wmppsStopped
    End Sub
End Class

Public Class WindowsMediaPlayerClass
    Inherits WindowsMediaPlayer
End Class
