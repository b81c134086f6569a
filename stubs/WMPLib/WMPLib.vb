' Stand-in for the WMPLib interop types of Windows Media Player (wmp.dll), which does not run here:
' the play-state numbers and the parts of the player (controls, settings, current media) that the
' program calls. AxWindowsMediaPlayer (AxWMPLib.vb) implements them.
Namespace WMPLib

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
    End Enum

    Public Interface IWMPControls
        Sub play()
        Sub pause()
        Sub [stop]()
        ' Position in seconds.
        Property currentPosition As Double
    End Interface

    Public Interface IWMPSettings
        Property volume As Integer
    End Interface

    Public Interface IWMPMedia
        ReadOnly Property attributeCount As Integer
    End Interface

End Namespace
