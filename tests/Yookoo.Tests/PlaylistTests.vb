Imports WMPLib

''' <summary>
''' The playlist window and the jobs that step through it.
''' </summary>
Public Class PlaylistTests

    <Fact>
    Public Sub OpenPlaylistThenStepAndAdvance()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim folder = Ui.Scratch()
                   ' Written as the player writes paths, folder\name.
                   Dim entries = {"one", "two", "three"}.Select(Function(name) Ui.Wav(Path.Combine(folder, name + ".wav"), 1, "INAM", name)).Select(Function(file) folder + "\" + Path.GetFileName(file)).ToArray()
                   ' The playlist file is the entries joined by semicolons, with one more after
                   ' the last entry.
                   Dim playlistFile = Path.Combine(folder, "mix.yookoo")
                   File.WriteAllText(playlistFile, String.Join(";", entries) + ";")
                   Dim player = Ui.StartPlayer()
                   Dim playlist = Alsazo.My.MyProject.Forms.t_playlist
                   ' Shuffle on the empty playlist plays nothing.
                   Ui.Click(player.ShuffleToolStripMenuItem)
                   Assert.Equal("", player.tit.URL)

                   Ui.DialogFile = playlistFile
                   ' The modal-window timer fills the open dialog with DialogFile and presses its
                   ' open button, so the click returns with the playlist already loaded.
                   Ui.Click(player.OpenPlaylistToolStripMenuItem)
                   Assert.True(playlist.Visible)
                   ' playlist_1 keeps full paths and songnamelist only file names, index for
                   ' index.
                   Assert.Equal(entries, playlist.playlist_1.Items.Cast(Of String)().ToArray())
                   Assert.Equal({"one.wav", "two.wav", "three.wav"}, playlist.songnamelist.Items.Cast(Of String)().ToArray())
                   Assert.True(Ui.WaitFor(Function() player.NextToolStripMenuItem.Enabled AndAlso player.PreviousToolStripMenuItem.Enabled))

                   playlist.songnamelist.SelectedIndex = 0
                   ' Selecting a name is expected to move playlist_1 to the same index, which is
                   ' how a name is tied to its path.
                   Assert.Equal(0, playlist.playlist_1.SelectedIndex)
                   ' The local Click invokes the protected OnDoubleClick, since a list box has no
                   ' public way to raise a double-click.
                   Click(playlist.songnamelist, "OnDoubleClick")
                   Assert.Equal(entries(0), player.tit.URL)
                   ' WMPMedia replaces the name with the INAM tag, so the name is "one", not the
                   ' file name.
                   Assert.Equal("one", player.tit.currentMedia.name)
                   Ui.Click(player.NextToolStripMenuItem)
                   Assert.Equal(entries(1), player.tit.URL)
                   Assert.Equal("two", player.songname.Text)
                   Ui.Click(player.PreviousToolStripMenuItem)
                   Assert.Equal(entries(0), player.tit.URL)
                   Assert.Equal(WMPPlayState.wmppsPlaying, player.tit.playState)

                   ' At the end of "one" the selection moves on and the ticker plays "two".
                   Assert.True(Ui.WaitFor(Function() player.tit.URL = entries(1) AndAlso player.tit.playState = WMPPlayState.wmppsPlaying))
                   ' Each entry lasts 1 second, so "one", restarted by Previous, ends well within
                   ' WaitFor's 5 seconds. By then the selection points at "two".
                   Assert.Equal(1, playlist.songnamelist.SelectedIndex)

                   Ui.Click(player.ShuffleToolStripMenuItem)
                   ' Shuffle picks at random, so only membership in the entries is checked.
                   Assert.Contains(player.tit.URL, entries)
               End Sub)
    End Sub

    <Fact>
    Public Sub AppendedEntriesKeepTheirNames()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim folder = Ui.Scratch()
                   Dim player = Ui.StartPlayer()
                   Dim playlist = Alsazo.My.MyProject.Forms.t_playlist
                   ' The second playlist is opened after the first. Three names afterwards show it
                   ' is appended to the loaded list rather than replacing it.
                   For Each names In {({"first", "second"}), ({"third"})}
                       Ui.DialogFile = Path.Combine(folder, names(0) + ".yookoo")
                       ' Each .yookoo file is named after its first song, and each entry is
                       ' written as folder\name, the way the player writes paths.
                       File.WriteAllText(Ui.DialogFile, String.Join("", names.Select(Function(name) folder + "\" + Path.GetFileName(Ui.Wav(Path.Combine(folder, name + ".wav"), 1, "INAM", name)) + ";")))
                       Ui.Click(player.OpenPlaylistToolStripMenuItem)
                   Next

                   Assert.Equal({"first.wav", "second.wav", "third.wav"}, playlist.songnamelist.Items.Cast(Of String)().ToArray())
                   For index = 0 To 2
                       playlist.songnamelist.SelectedIndex = index
                       Click(playlist.songnamelist, "OnDoubleClick")
                       ' The expected URL is rebuilt from the folder and the selected name, which
                       ' holds only if paths and names stayed in step through the append.
                       Assert.Equal(folder + "\" + playlist.songnamelist.SelectedItem, player.tit.URL)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub LibraryAddsToThePlaylist()
        Ui.Run(Sub()
                   Dim folder = Ui.Scratch()
                   Ui.Wav(Path.Combine(folder, "a.wav"), 1)
                   Ui.Settings().musicLocation = folder
                   Ui.StartPlayer()
                   Dim library = Alsazo.My.MyProject.Forms.y_library
                   library.Show()
                   library.sourceList.SelectedIndex = 0
                   Assert.True(Ui.WaitFor(Function() library.files.Items.Count = 1))
                   library.files.Items(0).Selected = True
                   ' Button2 is expected to add the selected library file to the playlist, in the
                   ' folder\name form, and to show the playlist window.
                   Ui.Click(library.Button2)

                   Dim playlist = Alsazo.My.MyProject.Forms.t_playlist
                   Assert.True(playlist.Visible)
                   Assert.Equal({"a.wav"}, playlist.songnamelist.Items.Cast(Of String)().ToArray())
                   Assert.Equal({folder + "\a.wav"}, playlist.playlist_1.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    ''' <summary>
    ''' Unlike Ui.Click it does not check Enabled. GetMethod also finds inherited protected methods;
    ''' a name that matches none returns Nothing, and Invoke then raises a NullReferenceException.
    ''' </summary>
    Private Shared Sub Click(ByVal target As Control, ByVal handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

End Class
