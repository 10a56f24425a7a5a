''' <summary>
''' Plays media in its own window, toggling playback on demand and, on close, handing its playback
''' position back to mainform.tit.
''' </summary>
Public Class NewPlaySpace
    Private Sub NewPlaySpace_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs while the form closes, so the player still holds the position to copy.
        mainform.tit.Ctlcontrols.currentPosition = Me.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
    End Sub

    Private Sub playpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the playing state pauses; every other state, paused, stopped or otherwise, calls
        ' play().
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
        ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub

    Private Sub volbar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
