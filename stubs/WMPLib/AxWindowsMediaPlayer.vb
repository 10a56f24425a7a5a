' Stand-in for the Windows Media Player ActiveX control (AxWMPLib). It opens what URL names and
' keeps the play state and the position as the real control reports them, counting time on the
' clock; it renders no picture and emits no sound.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports WMPLib

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_MediaErrorEvent
        Public pMediaObject As Object
    End Class

    Public Class _WMPOCXEvents_WarningEvent
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' The error the control gives for media that cannot be found.
        ''' </summary>
        Private Const FileNotFound As Integer = -1072885353
        Private Const ScanSpeed As Double = 5.0

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event MediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaErrorEvent)
        Public Event Warning(ByVal sender As Object, ByVal e As _WMPOCXEvents_WarningEvent)

        Private mediaUrl As String = ""
        Private media As New WMPMedia("")
        Private opened As Boolean
        Private state As WMPPlayState = WMPPlayState.wmppsUndefined
        Private mediaPosition As Double
        Private playsDone As Integer
        Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()
        ' Watches for the end of the media while time runs.
        Private WithEvents endWatch As New Timer With {.Interval = 50}

        Public Property OcxState As AxHost.State
        Public Property fullScreen As Boolean
        Public ReadOnly Property Ctlcontrols As WMPControls
        Public ReadOnly Property settings As WMPSettings
        Public ReadOnly Property closedCaption As New WMPClosedCaption
        Public ReadOnly Property [Error] As New WMPError

        Public Sub New()
            BackColor = Color.Black
            Ctlcontrols = New WMPControls(Me)
            settings = New WMPSettings(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property playState As WMPPlayState
            Get
                Return state
            End Get
        End Property

        Public ReadOnly Property currentMedia As WMPMedia
            Get
                Return media
            End Get
        End Property

        ''' <summary>
        ''' Setting it opens the media and starts it. An address with a scheme is a live stream; a
        ''' path may use Windows separators.
        ''' </summary>
        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(ByVal value As String)
                mediaUrl = If(value, "")
                [Error].Items.Clear()
                Position = 0
                playsDone = 0
                opened = False
                media = New WMPMedia("")
                If mediaUrl = "" Then
                    ChangeState(WMPPlayState.wmppsStopped)
                    Return
                End If
                If Regex.IsMatch(mediaUrl, "^[A-Za-z][A-Za-z0-9+.-]+:") Then
                    media = New WMPMedia(mediaUrl)
                Else
                    Dim path = mediaUrl.Replace("\"c, IO.Path.DirectorySeparatorChar)
                    If Not File.Exists(path) Then
                        [Error].Items.Add(New WMPErrorItem(FileNotFound))
                        ChangeState(WMPPlayState.wmppsReady)
                        RaiseEvent MediaError(Me, New _WMPOCXEvents_MediaErrorEvent())
                        Return
                    End If
                    media = New WMPMedia(IO.Path.GetFileNameWithoutExtension(path), path)
                End If
                opened = True
                ChangeState(WMPPlayState.wmppsPlaying)
            End Set
        End Property

        Private Function Speed() As Double
            Select Case state
                Case WMPPlayState.wmppsPlaying
                    Return settings.rate
                Case WMPPlayState.wmppsScanForward
                    Return ScanSpeed
                Case WMPPlayState.wmppsScanReverse
                    Return -ScanSpeed
            End Select
            Return 0
        End Function

        ''' <summary>
        ''' Adds the time run since the last call at the present speed, within the media's length.
        ''' </summary>
        Friend Sub Advance()
            mediaPosition += clock.Elapsed.TotalSeconds * Speed()
            clock.Restart()
            Position = mediaPosition
        End Sub

        Friend Property Position As Double
            Get
                Advance()
                Return mediaPosition
            End Get
            Set(ByVal value As Double)
                clock.Restart()
                mediaPosition = Math.Max(0, value)
                If media.duration > 0 Then mediaPosition = Math.Min(media.duration, mediaPosition)
            End Set
        End Property

        Private Sub ChangeState(ByVal newState As WMPPlayState)
            If newState = state Then Return
            Advance()
            state = newState
            endWatch.Enabled = Speed() <> 0
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(newState))
        End Sub

        Friend Sub Play()
            If opened Then ChangeState(WMPPlayState.wmppsPlaying)
        End Sub

        Friend Sub Pause()
            If opened Then ChangeState(WMPPlayState.wmppsPaused)
        End Sub

        Friend Sub Scan(ByVal direction As WMPPlayState)
            If opened Then ChangeState(direction)
        End Sub

        Friend Sub StopMedia()
            playsDone = 0
            Position = 0
            If opened Then ChangeState(WMPPlayState.wmppsStopped)
        End Sub

        ''' <summary>
        ''' At the end of the media: MediaEnded, then another play from the start while playCount asks
        ''' for one, else Stopped at the start.
        ''' </summary>
        Private Sub endWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles endWatch.Tick
            If media.duration = 0 OrElse Speed() <= 0 OrElse Position < media.duration Then Return
            playsDone += 1
            ChangeState(WMPPlayState.wmppsMediaEnded)
            Position = 0
            If playsDone < settings.playCount Then
                ChangeState(WMPPlayState.wmppsPlaying)
            Else
                playsDone = 0
                ChangeState(WMPPlayState.wmppsStopped)
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then endWatch.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
