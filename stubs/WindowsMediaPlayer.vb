' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), which needs COM
' and a sound device that these machines lack. It keeps only the members the program calls and
' plays silently: a readable audio file loads, its duration comes from TagLibSharp, and the
' position runs with real time while playing.
Namespace Global.WMPLib
    ''' <summary>
    ''' The library's play-state enumeration has more members than these four, such as media ended,
    ''' buffering and transitioning; this stub defines and raises only undefined, stopped, paused
    ''' and playing.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum
End Namespace

Namespace Global.AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler

        Private ReadOnly clock As New System.Windows.Forms.Timer With {.Interval = 100}
        Private mediaUrl As String = ""
        Private state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private position As Double
        Private playingSince As Date
        Private loaded As Boolean
        Private loadedMedia As New WMPMedia("", 0)

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public ReadOnly Property Ctlcontrols As New WMPControls(Me)
        Public ReadOnly Property settings As New WMPSettings

        Public ReadOnly Property currentMedia As WMPMedia
            Get
                Return loadedMedia
            End Get
        End Property

        Public Sub New()
            AddHandler clock.Tick, Sub() Sync()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Setting a readable audio file loads it and starts playing from 0.</summary>
        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(ByVal value As String)
                mediaUrl = If(value, "")
                Dim duration As Double = -1
                Try
                    Using f = TagLib.File.Create(mediaUrl)
                        duration = f.Properties.Duration.TotalSeconds
                    End Using
                Catch ex As Exception
                End Try
                loadedMedia = New WMPMedia(System.IO.Path.GetFileNameWithoutExtension(mediaUrl), Math.Max(duration, 0))
                loaded = duration >= 0
                position = 0
                ChangeState(WMPLib.WMPPlayState.wmppsUndefined)
                Play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Sync()
                Return state
            End Get
        End Property

        Friend Property Seconds As Double
            Get
                Sync()
                Return position
            End Get
            Set(ByVal value As Double)
                position = Math.Max(0, Math.Min(value, loadedMedia.duration))
                playingSince = Date.Now
                Sync()
            End Set
        End Property

        Friend Sub Play()
            If state = WMPLib.WMPPlayState.wmppsPlaying OrElse Not loaded Then Return
            playingSince = Date.Now
            ChangeState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Friend Sub Pause()
            If state <> WMPLib.WMPPlayState.wmppsPlaying Then Return
            Sync()
            ChangeState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub

        Friend Sub [Stop]()
            position = 0
            If state = WMPLib.WMPPlayState.wmppsPlaying OrElse state = WMPLib.WMPPlayState.wmppsPaused Then ChangeState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub

        ' Moves the position on with the time played; at the end the track stops.
        Private Sub Sync()
            If state <> WMPLib.WMPPlayState.wmppsPlaying Then Return
            Dim now As Date = Date.Now
            position += (now - playingSince).TotalSeconds
            playingSince = now
            ' At the end of the track this stub goes straight to stopped, while the real control
            ' first reports a media-ended state and only then stops.
            If position >= loadedMedia.duration Then [Stop]()
        End Sub

        Private Sub ChangeState(ByVal newState As WMPLib.WMPPlayState)
            If newState = state Then Return
            state = newState
            clock.Enabled = (state = WMPLib.WMPPlayState.wmppsPlaying)
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(state))
        End Sub

        Public Class WMPControls
            Private ReadOnly player As AxWindowsMediaPlayer

            Friend Sub New(ByVal player As AxWindowsMediaPlayer)
                Me.player = player
            End Sub

            Public Sub play()
                player.Play()
            End Sub

            Public Sub pause()
                player.Pause()
            End Sub

            Public Sub [stop]()
                player.Stop()
            End Sub

            Public Property currentPosition As Double
                Get
                    Return player.Seconds
                End Get
                Set(ByVal value As Double)
                    player.Seconds = value
                End Set
            End Property

            Public ReadOnly Property currentPositionString As String
                Get
                    Return WMPMedia.TimeString(player.Seconds)
                End Get
            End Property
        End Class

        Public Class WMPSettings
            Private level As Integer = 50
            Public Property mute As Boolean

            Public Property volume As Integer
                Get
                    Return level
                End Get
                Set(ByVal value As Integer)
                    level = Math.Max(0, Math.Min(100, value))
                End Set
            End Property
        End Class

        Public Class WMPMedia
            Public ReadOnly Property name As String
            Public ReadOnly Property duration As Double

            Friend Sub New(ByVal name As String, ByVal duration As Double)
                Me.name = name
                Me.duration = duration
            End Sub

            Public ReadOnly Property durationString As String
                Get
                    Return TimeString(duration)
                End Get
            End Property

            Friend Shared Function TimeString(ByVal seconds As Double) As String
                Dim whole As Integer = CInt(Math.Floor(seconds))
                Return (whole \ 60).ToString("00") & ":" & (whole Mod 60).ToString("00")
            End Function
        End Class
    End Class
End Namespace
