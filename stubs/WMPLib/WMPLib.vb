' Stand-in for the Windows Media Player type library (WMPLib): the play states and the objects
' that the player control hands out. It reads what it reports from the file it is given; it
' decodes no sound and no picture.
Imports System.Text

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
        wmppsLast = 12
    End Enum

    Public Interface IWMPErrorItem
        ReadOnly Property errorCode As Integer
    End Interface

    Friend Class WMPErrorItem
        Implements IWMPErrorItem

        Private ReadOnly code As Integer

        Friend Sub New(ByVal code As Integer)
            Me.code = code
        End Sub

        Public ReadOnly Property errorCode As Integer Implements IWMPErrorItem.errorCode
            Get
                Return code
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The errors of the media opened last.
    ''' </summary>
    Public Class WMPError
        Friend ReadOnly Items As New List(Of IWMPErrorItem)

        Public ReadOnly Property errorCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal dwIndex As Integer) As IWMPErrorItem
            Get
                Return Items(dwIndex)
            End Get
        End Property
    End Class

    Public Class WMPClosedCaption
        Public Property SAMIFileName As String = ""
    End Class

    ''' <summary>
    ''' A media item: its name, its length in seconds and its tags.
    ''' </summary>
    Public Class WMPMedia
        ' RIFF INFO tags and the attribute names the player gives them.
        Private Shared ReadOnly TagNames As String(,) = {{"INAM", "Title"}, {"IART", "Artist"}, {"IART", "Author"}, {"IPRD", "Album"}, {"ICOP", "Copyright"}, {"IGNR", "WM/Genre"}, {"ICMT", "Description"}, {"IRTD", "WM/ProviderRating"}}

        Private ReadOnly attributes As New Dictionary(Of String, String)

        Public ReadOnly Property name As String
        Public ReadOnly Property duration As Double

        ''' <summary>
        ''' With a path, the file is read: a WAV file gives its length from its header and its tags
        ''' from its LIST/INFO chunk, and its title tag, where it has one, replaces the name.
        ''' </summary>
        Friend Sub New(ByVal name As String, Optional ByVal path As String = Nothing)
            Me.name = name
            If path Is Nothing Then Return
            Using reader As New BinaryReader(File.OpenRead(path))
                Dim stream = reader.BaseStream
                If stream.Length < 12 OrElse Chunk(reader) <> "RIFF" Then Return
                reader.ReadInt32()
                If Chunk(reader) <> "WAVE" Then Return
                Dim byteRate, dataSize As Long
                While stream.Position + 8 <= stream.Length
                    Dim id = Chunk(reader)
                    Dim size As Long = reader.ReadUInt32()
                    Dim start = stream.Position
                    If id = "fmt " Then
                        stream.Position = start + 8
                        byteRate = reader.ReadInt32()
                    ElseIf id = "data" Then
                        dataSize = size
                    ElseIf id = "LIST" AndAlso Chunk(reader) = "INFO" Then
                        While stream.Position + 8 <= Math.Min(start + size, stream.Length)
                            Dim tag = Chunk(reader)
                            Dim length = reader.ReadInt32()
                            Dim text = Encoding.UTF8.GetString(reader.ReadBytes(length)).TrimEnd(ChrW(0))
                            For i = 0 To TagNames.GetLength(0) - 1
                                If TagNames(i, 0) = tag Then attributes(TagNames(i, 1)) = text
                            Next
                            stream.Position += length And 1
                        End While
                    End If
                    stream.Position = start + size + (size And 1)
                End While
                If byteRate > 0 Then duration = dataSize / byteRate
            End Using
            Dim title As String = Nothing
            If attributes.TryGetValue("Title", title) Then Me.name = title
        End Sub

        Private Shared Function Chunk(ByVal reader As BinaryReader) As String
            Return Encoding.ASCII.GetString(reader.ReadBytes(4))
        End Function

        Public ReadOnly Property durationString As String
            Get
                Return TimeString(duration)
            End Get
        End Property

        ''' <summary>
        ''' An attribute the media does not have reads "".
        ''' </summary>
        Public Function getItemInfo(ByVal bstrItemName As String) As String
            Dim value As String = ""
            attributes.TryGetValue(bstrItemName, value)
            Return value
        End Function

        Friend Shared Function TimeString(ByVal seconds As Double) As String
            Dim whole = CInt(Math.Floor(seconds))
            Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
        End Function
    End Class

    Public Class WMPSettings
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer
        Private playerVolume As Integer = 50
        Private playerRate As Double = 1.0
        Private playerBalance As Integer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Property playCount As Integer = 1

        Public Property volume As Integer
            Get
                Return playerVolume
            End Get
            Set(ByVal value As Integer)
                playerVolume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        ''' <summary>
        ''' -100 is the left speaker alone, 100 the right one alone.
        ''' </summary>
        Public Property balance As Integer
            Get
                Return playerBalance
            End Get
            Set(ByVal value As Integer)
                playerBalance = Math.Max(-100, Math.Min(100, value))
            End Set
        End Property

        ''' <summary>
        ''' The speed of play; the time played so far is counted at the old speed.
        ''' </summary>
        Public Property rate As Double
            Get
                Return playerRate
            End Get
            Set(ByVal value As Double)
                player.Advance()
                playerRate = value
            End Set
        End Property
    End Class

    Public Class WMPControls
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.Play()
        End Sub

        Public Sub pause()
            player.Pause()
        End Sub

        Public Sub [stop]()
            player.StopMedia()
        End Sub

        Public Sub fastForward()
            player.Scan(WMPPlayState.wmppsScanForward)
        End Sub

        Public Sub fastReverse()
            player.Scan(WMPPlayState.wmppsScanReverse)
        End Sub

        Public Property currentPosition As Double
            Get
                Return player.Position
            End Get
            Set(ByVal value As Double)
                player.Position = value
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Return WMPMedia.TimeString(player.Position)
            End Get
        End Property
    End Class

End Namespace
