Imports WMPLib

''' <summary>
''' Playing a file: from the library, with the play and pause controls, repeat, speed and volume.
''' </summary>
Public Class PlaybackTests

    <Fact>
    Public Sub LibraryListsMusicAndPlaysIt()
        Ui.Run(Sub()
                   Dim folder = Ui.Scratch()
                   ' Ui.Wav writes 8000 bytes a second, so this 3-second file has a 24000-byte
                   ' data chunk. WMPMedia divides that by the byte rate of 8000 to get 3.0
                   ' seconds, which shows as "00:03". It also takes the INAM tag as the media's
                   ' name.
                   Ui.Wav(Path.Combine(folder, "song.wav"), 3, "INAM", "Blue Hour", "IART", "The Testers", "IPRD", "First Light")
                   ' The text file and the dot-named WAV are there so that the single expected
                   ' entry shows the library leaves them out.
                   File.WriteAllText(Path.Combine(folder, "notes.txt"), "not music")
                   Ui.Wav(Path.Combine(folder, ".hidden.wav"), 1)
                   Ui.Settings().musicLocation = folder
                   Dim player = Ui.StartPlayer()

                   Ui.Click(player.LibraryToolStripMenuItem)
                   Dim library = Alsazo.My.MyProject.Forms.y_library
                   library.sourceList.SelectedIndex = 0
                   ' The test takes the controller turning off as the sign that the listing is
                   ' complete. WaitFor gives up after 5 seconds, so a stuck listing fails the
                   ' assert instead of hanging.
                   Assert.True(Ui.WaitFor(Function() Not library.sourceFilesController.Enabled))
                   Assert.Equal({"song.wav"}, library.files.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))
                   library.files.Items(0).Selected = True
                   ' Ui.Click goes through OnClick and ignores a disabled control, so the play
                   ' button must be enabled by the selection or nothing plays.
                   Ui.Click(library.playbutton)

                   Assert.Equal(WMPPlayState.wmppsPlaying, player.tit.playState)
                   Assert.True(Ui.WaitFor(Function() player.songname.Text = "Blue Hour"))
                   ' WMPMedia's tag table maps IART to both Artist and Author, and IPRD to Album.
                   ' The expected text pairs the artist and the album.
                   Assert.Equal("The Testers - First Light", player.artistname.Text)
                   Assert.Equal("Yookoo - Blue Hour", player.Text)
                   Assert.True(Ui.WaitFor(Function() player.lblDuration.Text = "00:03"))
                   ' TimeString floors the seconds, so "00:01" holds from one whole second of play
                   ' until just before two.
                   Assert.True(Ui.WaitFor(Function() player.lblCurrent.Text = "00:01"))
                   Assert.True(Ui.WaitFor(Function() player.PlayToolStripMenuItem.Text = "Pause"))

                   ' Pausing with the button and resuming with the menu item checks that both
                   ' drive the same play state and keep the menu text in step: "Play" while
                   ' paused, "Pause" while playing.
                   Ui.Click(player.playpause)
                   Assert.Equal(WMPPlayState.wmppsPaused, player.tit.playState)
                   Assert.True(Ui.WaitFor(Function() player.PlayToolStripMenuItem.Text = "Play"))
                   Ui.Click(player.PlayToolStripMenuItem)
                   Assert.Equal(WMPPlayState.wmppsPlaying, player.tit.playState)
                   Assert.True(Ui.WaitFor(Function() player.PlayToolStripMenuItem.Text = "Pause"))

                   ' Closing the library is expected to stop playback and zero both labels. The
                   ' 0.3-second pause, with events running, checks that nothing moves the position
                   ' label again afterwards.
                   library.Close()
                   Assert.Equal(WMPPlayState.wmppsStopped, player.tit.playState)
                   Assert.Equal("00:00", player.lblDuration.Text)
                   Assert.Equal("00:00", player.lblCurrent.Text)
                   Ui.Pause(0.3)
                   Assert.Equal("00:00", player.lblCurrent.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LibraryReportsLongPathsAndMissingFoldersOnce()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   Dim folder = Ui.Scratch()
                   ' The uppercase extension checks that matching ignores case.
                   Ui.Wav(Path.Combine(folder, "LOUD.WAV"), 1)
                   File.WriteAllText(Path.Combine(folder, "near.avi"), "")
                   ' Three 100-character segments under the scratch folder put the deep files well
                   ' past 260 characters, so they can't be listed and must raise the length error.
                   Dim deep = Path.Combine(folder, New String("d"c, 100), New String("e"c, 100), New String("f"c, 100))
                   Directory.CreateDirectory(deep)
                   File.WriteAllText(Path.Combine(deep, "far.wav"), "")
                   File.WriteAllText(Path.Combine(deep, "far.avi"), "")
                   settings.musicLocation = folder
                   settings.videoLocation = folder
                   settings.imageLocation = Path.Combine(folder, "missing")
                   Ui.StartPlayer()
                   Dim library = Alsazo.My.MyProject.Forms.y_library
                   library.Show()

                   ' Sources 0 and 1 are expected to list the music and the video file of the same
                   ' folder. Messages is cleared for each one so the long-path error is counted
                   ' per source.
                   For Each source In {({0, "LOUD.WAV"}), ({1, "near.avi"})}
                       Ui.Messages.Clear()
                       library.sourceList.SelectedIndex = source(0)
                       Assert.True(Ui.WaitFor(Function() Not library.sourceFilesController.Enabled))
                       ' Half a second is five ticks of the modal-window timer, so a second
                       ' message box, had one been raised, would already be in Messages before
                       ' Assert.Single.
                       Ui.Pause(0.5)
                       Assert.Equal({CStr(source(1))}, library.files.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))
                       Assert.Single(Ui.Messages)
                       Assert.StartsWith("Error. Yookoo can not get files with a path longer than 260 characters.", Ui.Messages(0))
                   Next

                   Ui.Messages.Clear()
                   ' Source 2 points at imageLocation, a folder that does not exist. It must give
                   ' one general error, not a long-path one.
                   library.sourceList.SelectedIndex = 2
                   Assert.True(Ui.WaitFor(Function() Not library.sourceFilesController.Enabled))
                   Ui.Pause(0.5)
                   Assert.Single(Ui.Messages)
                   Assert.StartsWith("Error. An exception ocurred", Ui.Messages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub RatingShowsTheRatingTag()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   ' IRTD is the tag WMPMedia stores as the WM/ProviderRating attribute, which is
                   ' the value the rating item is expected to report.
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(Ui.Scratch(), "rated.wav"), 1, "IRTD", "4"))
                   ' The wait is needed because Ui.Click ignores the item while it is disabled.
                   Assert.True(Ui.WaitFor(Function() player.RatingToolStripMenuItem.Enabled))
                   Ui.Click(player.RatingToolStripMenuItem)
                   Assert.Equal({"This track is rated as: 4."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub RepeatPlaysTheFileTwice()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim file = Ui.Wav(Path.Combine(Ui.Scratch(), "short.wav"), 1)
                   Dim player = Ui.StartPlayer()
                   Dim states As New List(Of WMPPlayState)
                   ' Every transition is recorded in order, so the exact sequence of a repeated
                   ' play can be compared below.
                   AddHandler player.tit.PlayStateChange, Sub(sender, e) states.Add(CType(e.newState, WMPPlayState))

                   ' One click turns repeat on, seen as playCount 2; the second click at the end
                   ' turns it back to 1.
                   Ui.Click(player.RepeatToolStripMenuItem)
                   Assert.Equal(2, player.tit.settings.playCount)
                   Assert.True(player.RepeatToolStripMenuItem.Checked)
                   Ui.OpenFile(player, file)
                   ' The 1-second file played twice takes about two seconds, inside the 5-second
                   ' wait. Only the first five states are compared, so any later ones don't
                   ' matter.
                   Assert.True(Ui.WaitFor(Function() states.Contains(WMPPlayState.wmppsStopped), 5))
                   Assert.Equal({WMPPlayState.wmppsPlaying, WMPPlayState.wmppsMediaEnded, WMPPlayState.wmppsPlaying, WMPPlayState.wmppsMediaEnded, WMPPlayState.wmppsStopped}, states.Take(5).ToArray())

                   Ui.Click(player.RepeatToolStripMenuItem)
                   Assert.Equal(1, player.tit.settings.playCount)
                   Assert.False(player.RepeatToolStripMenuItem.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpeedSetsTheRateThePositionRunsAt()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   ' A 20-second file at ten times speed advances about 5 seconds during the
                   ' half-second pause, so it can't end during the measurement.
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(Ui.Scratch(), "long.wav"), 20))
                   Ui.Click(player.XToolStripMenuItem4)
                   Assert.Equal(10.0, player.tit.settings.rate)
                   ' Start is read after the rate change, so the time that WMPSettings.rate
                   ' counted at the old speed lies outside the measured span.
                   Dim start = player.tit.Ctlcontrols.currentPosition
                   Dim clock = Stopwatch.StartNew()
                   Ui.Pause(0.5)
                   ' Position gained over elapsed wall time should be about 10. The 9-to-11 range
                   ' allows for timer jitter.
                   Assert.InRange((player.tit.Ctlcontrols.currentPosition - start) / clock.Elapsed.TotalSeconds, 9.0, 11.0)
                   Ui.Click(player.XToolStripMenuItem7)
                   Assert.Equal(0.5, player.tit.settings.rate)
               End Sub)
    End Sub

    <Fact>
    Public Sub VolumeItemsMoveTheSliderAndThePlayer()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   ' Settings() resets the stored values. Going from 55 up to 45 after two steps
                   ' down puts the step at 5, and each change is also written to LastVolume as
                   ' text.
                   Ui.Click(player.VolumeUpToolStripMenuItem)
                   Assert.Equal(55, player.volbar.Value)
                   Assert.Equal(55, player.tit.settings.volume)
                   Assert.Equal("55", settings.LastVolume)
                   Ui.Click(player.VolumeDownToolStripMenuItem)
                   Ui.Click(player.VolumeDownToolStripMenuItem)
                   Assert.Equal(45, player.tit.settings.volume)
                   Ui.Click(player.Volume50ToolStripMenuItem)
                   Assert.Equal(50, player.volbar.Value)
                   Assert.Equal("50", settings.LastVolume)

                   ' A step past either end stops at that end.
                   player.volbar.Value = 98
                   ' 98 plus a step of 5 would be 103, and 3 minus 5 would be -2. The expected 100
                   ' and 0 are the ends of the range WMPSettings.volume clamps to.
                   Ui.Click(player.VolumeUpToolStripMenuItem)
                   Assert.Equal(100, player.tit.settings.volume)
                   player.volbar.Value = 3
                   Ui.Click(player.VolumeDownToolStripMenuItem)
                   Assert.Equal(0, player.tit.settings.volume)
               End Sub)
    End Sub

End Class
