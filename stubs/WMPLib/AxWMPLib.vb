' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the Windows Media Player ActiveX control, which does
' not run here. It makes no sound and draws a plain black area. Setting URL opens the media as the
' control does (autoStart: it starts playing on the next tick unless the code stops it; an empty
' URL closes it, state Undefined; a local file that does not exist fails to open, state Ready).
' The length is read from the file: WAV from its header, MP3 by counting its frames (NAudio).
' Other media (a web address, a video file) have no length known here: they play until stopped.
' While playing, the position runs with the clock; at the end the state goes MediaEnded, then
' Stopped. Every state change raises PlayStateChange on the UI thread (a Forms Timer drives it).
Namespace AxWMPLib

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
        Public Sub New(newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize, WMPLib.IWMPControls, WMPLib.IWMPSettings, WMPLib.IWMPMedia

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler
        Public Property OcxState As AxHost.State
        Public Property stretchToFit As Boolean

        Private MyURL As String = ""
        Private State As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private Opened As Boolean
        Private AutoStart As Boolean
        Private Length As Double        ' seconds, -1 when not known
        Private Pos As Double           ' seconds, at StartedAt while playing
        Private StartedAt As Integer    ' Environment.TickCount
        Private MyVolume As Integer = 50
        Private WithEvents Clock As New Timer With {.Interval = 50}

        Public Sub New()
            BackColor = Color.Black
            Clock.Start()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property URL As String
            Get
                Return MyURL
            End Get
            Set(value As String)
                MyURL = If(value, "")
                Pos = 0
                AutoStart = False
                Opened = MyURL.Contains("://") OrElse (MyURL <> "" AndAlso System.IO.File.Exists(MyURL))
                If Not Opened Then
                    SetState(If(MyURL = "", WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsReady))
                    Exit Property
                End If
                Length = ReadLength(MyURL)
                SetState(WMPLib.WMPPlayState.wmppsTransitioning)
                AutoStart = True
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return State
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
            Get
                Return If(Opened, Me, Nothing)
            End Get
        End Property

        Private Sub Play() Implements WMPLib.IWMPControls.play
            AutoStart = False
            If Not Opened OrElse State = WMPLib.WMPPlayState.wmppsPlaying Then Exit Sub
            If Length >= 0 AndAlso Pos >= Length Then Pos = 0
            StartedAt = Environment.TickCount
            SetState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Private Sub Pause() Implements WMPLib.IWMPControls.pause
            If State <> WMPLib.WMPPlayState.wmppsPlaying AndAlso Not AutoStart Then Exit Sub
            AutoStart = False
            Pos = Position
            SetState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub

        Private Sub StopPlaying() Implements WMPLib.IWMPControls.stop
            AutoStart = False
            If Not Opened Then Exit Sub
            Pos = 0
            SetState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub

        Private Property Position As Double Implements WMPLib.IWMPControls.currentPosition
            Get
                If State <> WMPLib.WMPPlayState.wmppsPlaying Then Return Pos
                Dim p As Double = Pos + (Environment.TickCount - StartedAt) / 1000
                Return If(Length >= 0, Math.Min(p, Length), p)
            End Get
            Set(value As Double)
                Pos = value
                StartedAt = Environment.TickCount
            End Set
        End Property

        Private Property Volume As Integer Implements WMPLib.IWMPSettings.volume
            Get
                Return MyVolume
            End Get
            Set(value As Integer)
                MyVolume = value
            End Set
        End Property

        ' The media's attributes known here: its source URL, and its duration when the length is known.
        Private ReadOnly Property AttributeCount As Integer Implements WMPLib.IWMPMedia.attributeCount
            Get
                Return If(Length >= 0, 2, 1)
            End Get
        End Property

        Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
            If AutoStart Then Play()
            If State = WMPLib.WMPPlayState.wmppsPlaying AndAlso Length >= 0 AndAlso Position >= Length Then
                Pos = Length
                SetState(WMPLib.WMPPlayState.wmppsMediaEnded)
                If State = WMPLib.WMPPlayState.wmppsMediaEnded Then
                    Pos = 0
                    SetState(WMPLib.WMPPlayState.wmppsStopped)
                End If
            End If
        End Sub

        Private Sub SetState(NewState As WMPLib.WMPPlayState)
            If NewState = State Then Exit Sub
            State = NewState
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(NewState))
        End Sub

        ' Length in seconds of a WAV or MP3 file, -1 for other media or an unreadable file.
        Private Shared Function ReadLength(Path As String) As Double
            Try
                Using s As System.IO.Stream = System.IO.File.OpenRead(Path)
                    If Path.ToLower().EndsWith(".wav") Then Return New NAudio.Wave.WaveFileReader(s).TotalTime.TotalSeconds
                    If Not Path.ToLower().EndsWith(".mp3") Then Return -1
                    NAudio.Wave.Id3v2Tag.ReadTag(s)
                    Dim Total As Double
                    Dim Frame As NAudio.Wave.Mp3Frame = NAudio.Wave.Mp3Frame.LoadFromStream(s)
                    Try
                        Do While Frame IsNot Nothing
                            ' The Xing/Info frame that encoders put first carries no sound.
                            If NAudio.Wave.XingHeader.LoadXingHeader(Frame) Is Nothing Then Total += Frame.SampleCount / Frame.SampleRate
                            Frame = NAudio.Wave.Mp3Frame.LoadFromStream(s)
                        Loop
                    Catch ex As System.IO.EndOfStreamException
                        ' A cut last frame ends the count.
                    End Try
                    Return Total
                End Using
            Catch ex As Exception
                Return -1
            End Try
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
