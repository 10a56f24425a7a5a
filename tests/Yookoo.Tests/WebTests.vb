''' <summary>
''' The update check and the track information, against the web stand-in that test.sh starts as
''' the proxy.
''' </summary>
Public Class WebTests

    ''' <summary>
    ''' With automatic update checks on, starting the player must log one notice and show no
    ''' message. The manual check from the menu must then show exactly one message.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckFindsThisVersionCurrent()
        Ui.Run(Sub()
                   Ui.Settings().autoUpdateFind = True
                   ' Lines already in the log are counted first, so only lines written during this
                   ' start are examined. A missing log counts as 0 lines. Single() at the
                   ' assertion fails if no line or more than one line was added.
                   Dim logged = If(File.Exists("C:\QualavoLogs\Y6Log.log"), File.ReadAllLines("C:\QualavoLogs\Y6Log.log").Length, 0)
                   Dim player = Ui.StartPlayer()
                   Assert.Empty(Ui.Messages)
                   Assert.StartsWith("<NOTICE> Update checker ran. No update was found. @ ", File.ReadAllLines("C:\QualavoLogs\Y6Log.log").Skip(logged).Single())

                   Ui.Click(player.CheckForUpdatesToolStripMenuItem)
                   Assert.Equal({"There is no update available."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrackInfoShowsTheTagsAndTheCover()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim folder = Ui.Scratch()
                   Dim player = Ui.StartPlayer()
                   ' Tag IDs and their values follow the file name and length in pairs. The
                   ' 65-second length is expected to show as "01:05", one minute and five seconds,
                   ' each padded to two digits.
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(folder, "opening.wav"), 65, "INAM", "Opening", "IART", "CyraTor", "IPRD", "Yookoo Sessions", "ICOP", "2026 CyraTor"))
                   Assert.True(Ui.WaitFor(Function() player.GetInfoToolStripMenuItem.Enabled))
                   Ui.Click(player.GetInfoToolStripMenuItem)
                   Dim info = Alsazo.My.MyProject.Forms.CurrentTrackInfo
                   Assert.True(info.Visible)
                   Assert.Equal("Opening", info.trackName.Text)
                   Assert.Equal("01:05", info.duration.Text)
                   Assert.Equal("Yookoo Sessions", info.albumName1.Text)
                   Assert.Equal("CyraTor", info.artistName1.Text)
                   Assert.Equal("CyraTor", info.author.Text)
                   Assert.Equal("2026 CyraTor", info.cright.Text)
                   Assert.NotNull(info.albumart.Image)
                   Assert.Empty(Ui.Messages)
                   info.Close()

                   ' This artist and album are expected to have no cover. Asking for artwork gives
                   ' exactly one message, and the info window opened by the request is closed
                   ' afterwards.
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(folder, "other.wav"), 1, "IART", "Nobody", "IPRD", "Unknown"))
                   Ui.Click(player.GetArtworkToolStripMenuItem)
                   Assert.Single(Ui.Messages)
                   Assert.StartsWith("Album artwork could not be downloaded", Ui.Messages(0))
                   Alsazo.My.MyProject.Forms.CurrentTrackInfo.Close()

                   ' An apostrophe and an ampersand in the tags find the album too.
                   Ui.Messages.Clear()
                   ' Messages were cleared just before this step because the previous step left
                   ' one behind. The emptiness check below therefore covers only this album.
                   Ui.OpenFile(player, Ui.Wav(Path.Combine(folder, "rock.wav"), 1, "IART", "The Testers", "IPRD", "Rock 'n' Roll & Blues"))
                   Ui.Click(player.GetInfoToolStripMenuItem)
                   Assert.NotNull(Alsazo.My.MyProject.Forms.CurrentTrackInfo.albumart.Image)
                   Assert.Empty(Ui.Messages)
                   Alsazo.My.MyProject.Forms.CurrentTrackInfo.Close()

                   ' A third cover in the session still comes at once: no earlier reply holds a connection.
                   Ui.OpenFile(player, Path.Combine(folder, "opening.wav"))
                   Ui.Click(player.GetInfoToolStripMenuItem)
                   Assert.NotNull(Alsazo.My.MyProject.Forms.CurrentTrackInfo.albumart.Image)
                   Assert.Empty(Ui.Messages)
                   Alsazo.My.MyProject.Forms.CurrentTrackInfo.Close()

                   ' With the catalogue out of reach the window still opens and says so.
                   Dim proxy = Environment.GetEnvironmentVariable("http_proxy")
                   ' The Finally restores the earlier value even if the click throws. If
                   ' http_proxy was unset, the saved value is Nothing, and setting Nothing removes
                   ' the variable again.
                   Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:9")
                   Try
                       Ui.Click(player.GetInfoToolStripMenuItem)
                   Finally
                       Environment.SetEnvironmentVariable("http_proxy", proxy)
                   End Try
                   ' The failed download must still leave the info window visible, with exactly
                   ' one artwork message.
                   Assert.True(Alsazo.My.MyProject.Forms.CurrentTrackInfo.Visible)
                   Assert.Single(Ui.Messages)
                   Assert.StartsWith("Album artwork could not be downloaded", Ui.Messages(0))
               End Sub)
    End Sub

End Class
