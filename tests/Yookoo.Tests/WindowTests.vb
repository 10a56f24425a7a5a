Imports WMPLib

''' <summary>
''' The windows the menus open, and the settings they save.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' Edits in the preferences dialog are thrown away on Cancel and kept on OK. Both are checked
    ''' by reloading the saved settings rather than reading the form.
    ''' </summary>
    <Fact>
    Public Sub PreferencesSaveOnOkOnly()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Dim preferences = Alsazo.My.MyProject.Forms.preferencesbox
                   Ui.Click(player.PreferencesToolStripMenuItem)
                   preferences.musicLocation.Text = "/srv/music"
                   preferences.KeepMiniOnTop.Checked = True
                   Ui.Click(preferences.Cancel_Button)
                   ' Reload reads the stored values back, so the assertion sees what was saved and
                   ' not what is held in memory.
                   settings.Reload()
                   Assert.Equal("C:\", settings.musicLocation)

                   Ui.Click(player.PreferencesToolStripMenuItem)
                   ' The reopened dialog must show TimeIncursions unchecked, which is the stored
                   ' value, since Cancel saved nothing.
                   Assert.False(preferences.TimeIncursions.Checked)
                   preferences.musicLocation.Text = "/srv/music"
                   preferences.KeepMiniOnTop.Checked = True
                   Ui.Click(preferences.OK_Button)
                   ' OK both saves and hides the dialog. The two saved values are then read back
                   ' after a reload.
                   Assert.False(preferences.Visible)
                   settings.Reload()
                   Assert.Equal("/srv/music", settings.musicLocation)
                   Assert.True(settings.KeepMiniOnTop)
               End Sub)
    End Sub

    <Fact>
    Public Sub ParentalSettingsDisableTheMenusAtStart()
        Ui.Run(Sub()
                   ' test.sh sets the clock to 06:30, inside the restricted hours; a 12-hour short
                   ' time format writes it "6:30 AM".
                   Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                   ' en-US makes the short time format 12-hour. The previous culture is put back
                   ' in the Finally so that later code on this thread runs under its usual
                   ' culture.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   Try
                       Dim settings = Ui.Settings()
                       settings.TimeIncursions = True
                       settings.DisableMusic = True
                       settings.DisableRadio = True
                       Dim player = Ui.StartPlayer()
                       Assert.False(player.OpenToolStripMenuItem.Enabled)
                       Assert.False(player.OpenPlaylistToolStripMenuItem.Enabled)
                       Assert.False(player.LibraryToolStripMenuItem.Enabled)
                       Assert.False(player.OpenStreamToolStripMenuItem.Enabled)
                       Assert.False(player.playlistShow.Enabled)
                       ' Under these settings, the volume slider's maximum is expected to be
                       ' lowered to 50.
                       Assert.Equal(50, player.volbar.Maximum)
                       ' Exactly one message is expected at start, and it must start with the
                       ' time-incursions notice.
                       Assert.Single(Ui.Messages)
                       Assert.StartsWith("Due to time incursions", Ui.Messages(0))
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = culture
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Playing with an empty address must give exactly one message and leave the player's URL
    ''' empty. A filled-in address must load, play and show up as the song name.
    ''' </summary>
    <Fact>
    Public Sub OpenStreamPlaysTheAddressAndRefusesAnEmptyOne()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Click(player.OpenStreamToolStripMenuItem)
                   Dim streamer = Alsazo.My.MyProject.Forms.RadioStreamer
                   Ui.Click(streamer.playStream)
                   Assert.True(Ui.WaitFor(Function() Ui.Messages.Count = 1))
                   Assert.Equal("", player.tit.URL)

                   streamer.streamAddress.Text = "http://radio.example/live"
                   Ui.Click(streamer.playStream)
                   Assert.Equal("http://radio.example/live", player.tit.URL)
                   Assert.Equal(WMPPlayState.wmppsPlaying, player.tit.playState)
                   ' The song name label is waited for instead of asserted at once, unlike URL and
                   ' playState above it.
                   Assert.True(Ui.WaitFor(Function() player.songname.Text = "http://radio.example/live"))
               End Sub)
    End Sub

    ''' <summary>
    ''' The balance bar starts at 0. Its Value is set directly rather than through a click, so the
    ''' player's balance is expected to follow any change of value, here -40.
    ''' </summary>
    <Fact>
    Public Sub BalanceSliderMovesThePlayersBalance()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Click(player.EqualiserToolStripMenuItem)
                   Dim equaliser = Alsazo.My.MyProject.Forms.yequaliser
                   Assert.Equal(0, equaliser.balanceBar.Value)
                   equaliser.balanceBar.Value = -40
                   Assert.Equal(-40, player.tit.settings.balance)
               End Sub)
    End Sub

    <Fact>
    Public Sub SharingSavesItsSettings()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Click(player.SharingToolStripMenuItem)
                   Dim sharing = Alsazo.My.MyProject.Forms.YookooSharing
                   ' Each sharing field is set on the form and saved only through OK. Reload then
                   ' reads the stored values back.
                   sharing.ShareLibLocally.Checked = True
                   sharing.ShareType.Text = "Music"
                   sharing.ShareAttributes.Lines = {"Artist", "Album"}
                   Ui.Click(sharing.OK_Button)
                   settings.Reload()
                   Assert.True(settings.ShareLibLocally)
                   Assert.Equal("Music", settings.ShareType)
                   ' Cast(Of String) turns the stored collection into a String array, so it is
                   ' compared in order with the two lines entered.
                   Assert.Equal({"Artist", "Album"}, settings.ShareAttributes.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    ''' <summary>
    ''' Opening the TV window is expected to start playing a simulcast URL at once. The channel's
    ''' name appears in the window title.
    ''' </summary>
    <Fact>
    Public Sub TvPlaysTheChannelsSimulcast()
        Ui.Run(Sub()
                   Ui.Settings()
                   Dim player = Ui.StartPlayer()
                   Ui.Click(player.TVToolStripMenuItem)
                   Dim tuner = Alsazo.My.MyProject.Forms.tvtuner
                   Assert.True(Ui.WaitFor(Function() tuner.Visible))
                   Assert.Equal("http://simulcast.example/tv/bbc_news_uk", tuner.AxWindowsMediaPlayer1.URL)
                   Assert.Equal(WMPPlayState.wmppsPlaying, tuner.AxWindowsMediaPlayer1.playState)
                   Assert.Contains("bbc_news_uk", tuner.Text)
               End Sub)
    End Sub

End Class
