''' <summary>
''' Plays a TV channel's simulcast stream in its own player.
''' </summary>
Public Class tvtuner
    ' A channel's stream is found at this address followed by the channel's name.
    Private Const simulcastDomainString As String = "http://simulcast.example/tv/"

    Public Sub SimulcastChooser(ByVal channel As String)
        Me.Text = "Yookoo TV - " + channel
        Me.AxWindowsMediaPlayer1.URL = simulcastDomainString + channel
    End Sub

End Class
