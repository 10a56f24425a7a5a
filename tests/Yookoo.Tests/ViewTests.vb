Imports WMPLib

''' <summary>
''' The ways of viewing playback: mini mode, a separate window and full screen, and the menu items
''' that follow the player's state.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Opens a 30-second WAV and switches to mini mode. The mini form's buttons are checked against
    ''' the main player's play state, not a player of the mini form's own. KeepMiniOnTop is set
    ''' before the player starts so that TopMost can be asserted on the mini form.
    ''' </summary>
    <Fact>
    Public Sub MiniModeDrivesTheMainPlayer()
        Ui.Run(Sub()
                   Ui.Settings().KeepMiniOnTop = True
                   Dim player = Ui.StartPlayer()
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(Ui.Scratch(), "mini.wav"), 30))
                   ' The main window must hide as the mini form appears. Closing the mini form at
                   ' the end must bring it back.
                   Ui.Click(player.SwitchToMiniModeToolStripMenuItem)
                   Dim mini = Alsazo.My.MyProject.Forms.AeroForm
                   Assert.True(Ui.WaitFor(Function() mini.Visible))
                   Assert.False(player.Visible)
                   Assert.True(mini.TopMost)

                   ' The two playpause clicks expect Paused and then Playing. So the file has to
                   ' be playing already when the mini form opens, and each click toggles the same
                   ' player.
                   Ui.Click(mini.playpause)
                   Assert.Equal(WMPPlayState.wmppsPaused, player.tit.playState)
                   Ui.Click(mini.playpause)
                   Assert.Equal(WMPPlayState.wmppsPlaying, player.tit.playState)
                   Ui.Click(mini.ff)
                   Assert.Equal(WMPPlayState.wmppsScanForward, player.tit.playState)
                   Ui.Click(mini.rw)
                   Assert.Equal(WMPPlayState.wmppsScanReverse, player.tit.playState)
                   ' ButtonX1 is expected to show the playlist form, which is a separate form from
                   ' the mini form itself.
                   Ui.Click(mini.ButtonX1)
                   Assert.True(Alsazo.My.MyProject.Forms.t_playlist.Visible)

                   mini.Close()
                   Assert.True(Ui.WaitFor(Function() player.Visible))
               End Sub)
    End Sub

    ''' <summary>
    ''' Moving playback to the separate window pauses the main player and hands over the same file
    ''' at about the same position. Closing that window hands its position back to the main player.
    ''' </summary>
    <Fact>
    Public Sub SeparateWindowTakesOverAndHandsBackThePosition()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Dim file = Ui.Wav(Path.Combine(Ui.Scratch(), "film.wav"), 30)
                   Ui.OpenFile(player, file)
                   Ui.Pause(1)
                   Ui.Click(player.InSeparateWindowToolStripMenuItem)
                   Dim separate = Alsazo.My.MyProject.Forms.NewPlaySpace.AxWindowsMediaPlayer1
                   Assert.Equal(WMPPlayState.wmppsPaused, player.tit.playState)
                   Assert.Equal(file, separate.URL)
                   Assert.Equal(WMPPlayState.wmppsPlaying, separate.playState)
                   ' The separate window may be ahead by up to 0.3 s but never behind. For
                   ' example, with the main player at 1.00 s, the separate one must read between
                   ' 1.00 and 1.30.
                   Assert.InRange(separate.Ctlcontrols.currentPosition - player.tit.Ctlcontrols.currentPosition, 0.0, 0.3)

                   Ui.Pause(1)
                   Dim handedBack = separate.Ctlcontrols.currentPosition
                   ' One second of playing before the handover, plus one more here, is about 2 s.
                   ' The 1.9 bound leaves 0.1 s of slack.
                   Assert.True(handedBack > 1.9)
                   Alsazo.My.MyProject.Forms.NewPlaySpace.Close()
                   ' After the close, the main player must sit at the handed-back position or at
                   ' most 0.1 s past it, never before it.
                   Assert.InRange(player.tit.Ctlcontrols.currentPosition - handedBack, 0.0, 0.1)
               End Sub)
    End Sub

    ''' <summary>
    ''' Before any media is open, neither full-screen menu item changes the player. Once a file is
    ''' open, each item turns full screen on.
    ''' </summary>
    <Fact>
    Public Sub FullScreenOnlyWithMedia()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Click(player.FullScreenToolStripMenuItem)
                   Ui.Click(player.InFullScreenToolStripMenuItem)
                   Assert.False(player.tit.fullScreen)

                   Ui.OpenFile(player, Ui.Wav(Path.Combine(Ui.Scratch(), "clip.wav"), 5))
                   Ui.Click(player.FullScreenToolStripMenuItem)
                   Assert.True(player.tit.fullScreen)
                   ' Full screen is switched off by hand so that the next assertion can only pass
                   ' through the second menu item.
                   player.tit.fullScreen = False
                   Ui.Click(player.InFullScreenToolStripMenuItem)
                   Assert.True(player.tit.fullScreen)
               End Sub)
    End Sub

    <Fact>
    Public Sub MenuItemsFollowThePlaylistAndTheMedia()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Pause(0.3)
                   Assert.False(player.NextToolStripMenuItem.Enabled)
                   Assert.False(player.GetInfoToolStripMenuItem.Enabled)

                   ' Next and Previous follow the playlist form's visibility. They become enabled
                   ' while it is shown and disabled again once it is hidden.
                   Ui.Click(player.playlistShow)
                   Assert.True(Ui.WaitFor(Function() player.NextToolStripMenuItem.Enabled AndAlso player.PreviousToolStripMenuItem.Enabled))
                   Alsazo.My.MyProject.Forms.t_playlist.Hide()
                   Assert.True(Ui.WaitFor(Function() Not player.NextToolStripMenuItem.Enabled))

                   Ui.OpenFile(player, Ui.Wav(Path.Combine(Ui.Scratch(), "track.wav"), 5))
                   ' The three track-information items start disabled with nothing open and all
                   ' become enabled once a file is open.
                   Assert.True(Ui.WaitFor(Function() player.GetInfoToolStripMenuItem.Enabled AndAlso player.GetArtworkToolStripMenuItem.Enabled AndAlso player.GetTrackDetailsToolStripMenuItem.Enabled))
               End Sub)
    End Sub

End Class
