' Drives the main player window around a Windows Media Player control named tit. The load handler
' lets startup go on only on two status strings from YookooInit.FirstLaunch, then restores
' settings such as the last volume and the time and content restrictions, and can check a remote
' version file. Menu and button handlers drive the control directly, while WinForms timers poll
' its play state to refresh labels, progress bars, the play/pause image and which menu items are
' enabled. Playlist navigation goes through the t_playlist form, whose playlist_1 list holds file
' paths and whose songnamelist holds display names at matching indices. Volume is saved to
' My.Settings on every change, so load restores the last value set.
Imports WMPLib, AxWMPLib
Imports YookooPlayer
Imports System.IO
Imports PrilaVia


''' <summary>
''' The form's own field is LogManager; all other state lives in designer controls, My.Settings and
''' other forms reached through their default instances (t_playlist, NewPlaySpace, tvtuner and so
''' on).
''' </summary>
Public Class mainform

    ''' <summary>
    ''' One logger shared by every handler in the form. LogClient takes a severity, given either as
    ''' a LogSystem.LogSeverityLevel member or, in the load handler, as a bare integer, plus a
    ''' message.
    ''' </summary>
    Dim LogManager As New LogSystem()

    ''' <summary>
    ''' Runs in a fixed order: startup check, timers, restored volume, restrictions, then the
    ''' optional update check. A failing check ends the process before any later step runs.
    ''' </summary>
    Private Sub mainform_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' Hidden first so nothing shows until FirstLaunch returns a continue code; only those two
        ' branches show the window again.
        Me.Hide()

        Dim applicationFrameworkReadyCheck = New YookooPlayer.YookooInit
        ' FirstLaunch gets the stored first-time and legality flags and returns a status string.
        ' The comparisons below are exact, so any other text, even a change of letter case, falls
        ' to the final branch.
        Dim applicationFrameworkReady As String = applicationFrameworkReadyCheck.FirstLaunch(My.Settings.FirstTime, My.Settings.IsLegal, True)

        ' Code 1 clears FirstTime and saves it, so later launches pass False as the first
        ' argument.
        If applicationFrameworkReady = "PROCESS_continueWithCode:1" Then
            Me.Show()

            My.Settings.FirstTime = False
            My.Settings.Save()
        ElseIf applicationFrameworkReady = "PROCESS_continueWithCode:2" Then
            ' Code 2 goes on without changing any setting and only logs.
            Me.Show()

            LogManager.LogClient(2, "Launching application. YookooPlayer.DLL returned PROCESS_CODE_2.")

        ElseIf applicationFrameworkReady = "PROCESS_continueWithCode:3" Then
            ' Code 3 and any unknown result both show a message and log, then End stops the
            ' process at once without running form closing events, so the timers below are never
            ' started.
            MsgBox("Yookoo Player has detected that your are using an illegal copy of this application. The application will now terminate.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(10, "Illegal copy of Yookoo Player detected. YookooPlayer.DLL returned PROCESS_CODE_3.")
            End
        Else
            MsgBox("Catastrophic error. YookooPlayer.DLL returned an unexpected error. You may be using an illegal copy. Contact CyraTor.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(8, "Unknown error. YookooPlayer.DLL forced an application closure.")
            End
        End If

        ' Timers start only after a continue code. namecontroller refreshes titles, playontr syncs
        ' the play/pause image and menu text, Timer2 toggles menu items, and volcontrols has an
        ' empty handler.
        namecontroller.Enabled = True
        volcontrols.Enabled = True
        playontr.Enabled = True
        Timer2.Enabled = True

        ' Setting Value raises volbar_ValueChanged, which pushes the value into the player and
        ' saves it again. The saved value must lie within the bar's Minimum and Maximum, or the
        ' TrackBar throws. This runs before the time window can lower Maximum to 50.
        Me.volbar.Value = My.Settings.LastVolume

        ' All restriction checks, including the three content settings below, sit inside this
        ' block, so with TimeIncursions off none of them applies.
        If My.Settings.TimeIncursions = True Then

            Dim currentTime As String

            Dim startTime As String = "00:01"
            Dim endTime As String = "07:00"

            ' TimeOfDay gives the current time. Formatting with "HH:mm" and the invariant culture
            ' yields a five-character 24-hour string such as "14:05".
            currentTime = TimeOfDay.ToString("HH:mm", Globalization.CultureInfo.InvariantCulture)

            ' These are string comparisons; the time is written zero-padded 24-hour whatever the
            ' system's own format, so they follow clock order. For example "06:30" falls inside
            ' the window, while "00:00" sorts before "00:01" and falls outside it.
            If currentTime >= startTime And currentTime <= endTime Then
                ' Inside the window the open, playlist and open-playlist entries are disabled and
                ' the volume ceiling drops to 50 for this session.
                MsgBox("Due to time incursions in place on this computer, music and video playback has been disabled and the maximum volume has been limited to 50. Playback will return to normal at 7AM.", MsgBoxStyle.Information, "Yookoo")
                LogManager.LogClient(LogSystem.LogSeverityLevel.Info, "Yookoo parental controls in-place. Time restrictions applied. A user attempted to use Yookoo Player in restricted hours.")

                Me.OpenToolStripMenuItem.Enabled = False
                Me.playlistShow.Enabled = False
                Me.OpenPlaylistToolStripMenuItem.Enabled = False
                Me.volbar.Maximum = 50
            Else

            End If
            ' These blocks run after the time check and only disable, so an item that the time
            ' check or any of them turns off stays off.
            If My.Settings.DisableMusic = True Then
                ' DisableMusic turns off the library entry as well as file and playlist opening.
                Me.OpenPlaylistToolStripMenuItem.Enabled = False
                Me.OpenToolStripMenuItem.Enabled = False
                Me.LibraryToolStripMenuItem.Enabled = False
            End If
            ' Radio is the only setting here with an Else that turns the entry back on, so the
            ' stream entry follows DisableRadio exactly on each load.
            If My.Settings.DisableRadio = True Then
                Me.OpenStreamToolStripMenuItem.Enabled = False
            Else
                Me.OpenStreamToolStripMenuItem.Enabled = True
            End If
            If My.Settings.DisableVideos = True Then
                ' The Open entry also lists audio filters, so with DisableVideos set, no single
                ' file of any kind can be opened from that menu.
                Me.OpenToolStripMenuItem.Enabled = False
                Me.LibraryToolStripMenuItem.Enabled = False
            End If
        End If

        ' A failed download is caught and shown, so startup goes on offline.
        If My.Settings.autoUpdateFind = True Then
            Try
                Dim wcRelease As New System.Net.WebClient
                ' DownloadString blocks the UI thread until the request completes or fails. The
                ' whole body of the remote file is taken as the version text.
                Dim remoteVersion = wcRelease.DownloadString("http://www.cyrator.com/software/yookoovers.txt")

                ' Exact equality with the built-in version string. Any other content, even extra
                ' whitespace or a trailing newline, is reported as an update.
                If remoteVersion = "6.1.0" Then
                    LogManager.LogClient(LogSystem.LogSeverityLevel.Notice, "Update checker ran. No update was found.")
                Else
                    ' MsgBox returns a MsgBoxResult, stored as an Integer and compared with vbYes.
                    ' Yes opens the download page in the shell's default handler.
                    Dim updateIntegerResponse As Integer = MsgBox("A new update, " + remoteVersion + ", is available. Would you like to download it?", MsgBoxStyle.YesNo, "Yookoo")
                    LogManager.LogClient(LogSystem.LogSeverityLevel.Info, "Update checker ran. An update was found.")
                    If updateIntegerResponse = vbYes Then
                        System.Diagnostics.Process.Start("http://www.cyrator.com/software/yookoo.html#download")
                    Else
                        'user rejected the update
                    End If
                End If

            Catch ex As Exception
                MsgBox("There was a problem connecting to the update-checking server. The server may be down, or you may not be connected to the Internet.", MsgBoxStyle.Exclamation, "Yookoo")
                LogManager.LogClient(LogSystem.LogSeverityLevel.Warning, "Connection error. User notified.")
            End Try
        Else
            'update status check disabled
        End If

    End Sub

    ''' <summary>
    ''' With a command-line argument, reads the first one as a file path and shows its whole text in
    ''' a message box. With none, writes two HKEY_CLASSES_ROOT keys that map .yookoo to a Yookoo
    ''' class whose open command runs this executable. Exceptions from the file read or the registry
    ''' writes reach the caller.
    ''' </summary>
    Public Sub AssociateFileTypes()
        If My.Application.CommandLineArgs.Count > 0 Then
            Dim filename As String = My.Computer.FileSystem.ReadAllText(My.Application.CommandLineArgs.Item(0))
            MsgBox("Hello, " + filename + " world!")
        Else
            My.Computer.Registry.ClassesRoot.CreateSubKey(".yookoo").SetValue("", "Yookoo", Microsoft.Win32.RegistryValueKind.String)
            ' The command key's default value is the executable path followed by a quoted "%l",
            ' which the shell replaces with the chosen file's path when opening it.
            My.Computer.Registry.ClassesRoot.CreateSubKey("Yookoo\shell\open\command").SetValue("", Application.ExecutablePath + " ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            MsgBox("This program has been associated with the .yookoo extension. You may now open a .yookoo file from Windows Explorer.")
        End If
    End Sub

    ''' <summary>
    ''' Opens one file chosen in the dialog. Any exception from the dialog or the player shows Play
    ''' Error 1 and is logged as critical.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        Try
            ' The filter alternates display text and semicolon-separated patterns, giving three
            ' choices: video, audio and all files. The first is selected by default.
            OpenFile.Filter = "Video Files (wmv, wm, mpeg, mpg, m1v, ivf, mov, qt, flv, mp4, avi)|*.wmv;*.wm;*.mpeg;*.mpg;*.m1v;*.ivf;*.mov;*.qt;*.flv;*.mp4;*.avi|Audio Files (wma, mp2, mp3, mpa, m3u, mid, midi, rmi, aif, aifc, aiff, au, snd, wav, cda)|*.wma;*.mp2;*.mp3;*.mpa;*.m3u;*.mid;*.midi;*.rmi;*.aif;*.aifc;*.aiff;*.au;*.snd;*.wav;*.cda|All Files|*.*"
            ' And evaluates both sides, so FileName is read even on Cancel. Playback starts only
            ' on OK with a non-empty path.
            If OpenFile.ShowDialog() = DialogResult.OK And OpenFile.FileName <> "" Then
                ' Timer1 animates the buffering bar. tit_media_ticker and tit_media_dur update the
                ' position and length labels; playback alone does not start them.
                Timer1.Enabled = True
                ' Setting URL loads the media, and the play call below starts it.
                Me.tit.URL = OpenFile.FileName
                tit_media_ticker.Enabled = True
                tit_media_dur.Enabled = True
                namecontroller.Enabled = True
                tit.Ctlcontrols.play()
                LogManager.LogClient(LogSystem.LogSeverityLevel.Info, "PLAY_FROM_OPEN did begin playing file. Trace: 'ypFramework.fileGatherer[1]'")
            Else
            End If
        Catch ex As Exception
            MsgBox("Play Error 1. Unable to get files.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(LogSystem.LogSeverityLevel.CriticalError, "Critical Error. PLAY_FROM_OPEN was unable to return files. Trace: 'ypFramework.fileGatherer[NULL]'")
        End Try

    End Sub

    ''' <summary>
    ''' Logs, then End stops the process at once, skipping form closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        LogManager.LogClient(LogSystem.LogSeverityLevel.Notice, "Application is terminating.")
        End
    End Sub

    Private Sub AboutYookooPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutYookooPlayerToolStripMenuItem.Click
        aboutbox.Show()
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        preferencesbox.Show()
    End Sub

    Private Sub YookooHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YookooHelpToolStripMenuItem.Click
        HelperWindow.Show()
    End Sub

    ''' <summary>
    ''' Polls the duration because it is known only once the media has opened. Any exception while
    ''' reading it is logged as non-crashing, and the label keeps its last text.
    ''' </summary>
    Private Sub tit_media_dur_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tit_media_dur.Tick

        Try
            lblDuration.Text = Me.tit.currentMedia.durationString
        Catch ex As Exception
            LogManager.LogClient(LogSystem.LogSeverityLevel.NonCrashError, "TitanFramework: TIT_MEDIA_DUR failed whilst in tick.")
        End Try

    End Sub

    ''' <summary>
    ''' Each tick turns position and length into milliseconds, sets PlayBar to a percentage, sets
    ''' the second bar in whole seconds and updates the position label. Example: 30.5 s of 122 s
    ''' gives 30500 and 122000, and 30500*100/122000 = 25.
    ''' </summary>
    Private Sub tit_media_ticker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tit_media_ticker.Tick
        Try
            Try
                ' currentPosition and duration are Doubles in seconds; multiplying by 1000 and
                ' ToInt32 rounds them to milliseconds.
                Dim curpos As Integer = System.Convert.ToInt32(tit.Ctlcontrols.currentPosition * 1000)
                Dim duration As Integer = System.Convert.ToInt32(tit.currentMedia.duration * 1000)

                ' Length is 0 until the media opens. VB "/" is floating division, so dividing by 0
                ' gives Infinity, and ToInt32 would then throw.
                If duration > 0 Then
                    PlayBar.Value = System.Convert.ToInt32(((curpos * 100) / duration))
                End If
                tit_media_progressionbar.Increment(1)
                ' Assigning a Double to an Integer rounds to the nearest whole second, with .5
                ' going to the even number, so this bar counts in seconds.
                Dim naturalDuration As Integer = tit.currentMedia.duration
                Dim currentPositioning As Integer = tit.Ctlcontrols.currentPosition
                tit_media_progressionbar.Value = currentPositioning
                tit_media_progressionbar.Maximum = naturalDuration
                If tit_media_progressionbar.Value = 100 Then
                    tit_media_progressionbar.Value = 0
                End If

                lblCurrent.Text = Me.tit.Ctlcontrols.currentPositionString

                ' Once stopped, the label resets and the ticker switches itself off. The PlaySong
                ' call below can switch it back on.
                If Me.tit.playState = WMPPlayState.wmppsStopped Then
                    lblCurrent.Text = "00:00"
                    tit_media_ticker.Enabled = False
                End If

                ' PlaySong restarts with the playlist's selected item when the playlist window is
                ' visible; otherwise it replays the current URL.
                If Me.tit.playState = WMPPlayState.wmppsStopped Then
                    PlaySong()
                Else

                End If

            Catch ex As Exception
                ' Any failure above stops the media, resets the label and bar, then restarts
                ' playback from the start with the ticker on again. Exceptions in this recovery go
                ' to the outer catch, which shows Play Error 9.
                tit.Ctlcontrols.stop()
                lblCurrent.Text = "00:00"
                tit_media_progressionbar.Value = 0
                tit_media_ticker.Stop()
                tit_media_ticker.Enabled = False
                tit.Ctlcontrols.play()
                tit_media_ticker.Enabled = True

            End Try

        Catch ex As Exception
            MsgBox("Play Error 9. Unable to compute media integers.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(LogSystem.LogSeverityLevel.CriticalError, "Division failure. Close application and restart.")
        End Try

    End Sub

    ''' <summary>
    ''' With a URL set, copies the media name into the title bar and song label and builds "Artist -
    ''' Album" from the metadata attributes. With "" nothing changes, so the last names stay on
    ''' screen.
    ''' </summary>
    Private Sub namecontroller_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namecontroller.Tick

        If Me.tit.URL = "" Then
            'track not playing
        Else
            Me.Text = "Yookoo - " + Me.tit.currentMedia.name
            Me.songname.Text = Me.tit.currentMedia.name
            Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")

        End If

    End Sub

    ''' <summary>
    ''' Branches on playlist visibility. When it is visible, plays the selected playlist entry and
    ''' enables both tickers. When hidden, disables both tickers, then plays the current URL if one
    ''' is set and enables them again. Any exception shows Play Error 10.
    ''' </summary>
    Private Sub PlaySong()
        Try
            If t_playlist.Visible = True Then
                ' SelectedItem is an Object holding the path string that OpenPlaylist added;
                ' assigning it to URL converts it to a String.
                Me.tit.URL = t_playlist.playlist_1.SelectedItem
                Me.tit.Ctlcontrols.play()
                tit_media_ticker.Enabled = True
                tit_media_dur.Enabled = True
                Me.songname.Text = Me.tit.currentMedia.name
                Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist")
            Else
                tit_media_ticker.Enabled = False
                tit_media_dur.Enabled = False
            End If

            If t_playlist.Visible = False Then
                If Me.tit.URL = "" Then

                Else
                    tit.Ctlcontrols.play()
                    Me.tit_media_ticker.Enabled = True
                    Me.tit_media_dur.Enabled = True
                    Me.songname.Text = Me.tit.currentMedia.name
                    Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist")
                End If
            Else
            End If
        Catch ex As Exception
            MsgBox("Play Error 10. Unable to play media.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(LogSystem.LogSeverityLevel.CriticalError, "Play error. PLAY_SONG encountered an error on line 258.")
        End Try

    End Sub
    ''' <summary>
    ''' Every change, from the bar itself, the volume menu items or the load handler, sets the
    ''' player's volume and saves the value to settings right away.
    ''' </summary>
    Private Sub volbar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles volbar.ValueChanged
        Try

            ' The player's volume runs from 0 to 100, so the bar's range must stay within that.
            Me.tit.settings.volume = Me.volbar.Value
            My.Settings.LastVolume = volbar.Value
            My.Settings.Save()

        Catch ex As Exception
            LogManager.LogClient(LogSystem.LogSeverityLevel.Alert, "Volume error.")
        End Try

    End Sub

    Private Sub ProvideFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProvideFeedbackToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.cyrator.com/software/feedback.html")
    End Sub

    Private Sub playlistShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playlistShow.Click
        t_playlist.Show()
    End Sub

    Private Sub OpenStreamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenStreamToolStripMenuItem.Click
        RadioStreamer.Show()
    End Sub

    ''' <summary>
    ''' Playing pauses. Every other state, including stopped, ready and buffering, calls play. The
    ''' button image is not changed here; playontr updates it on its next tick.
    ''' </summary>
    Private Sub playpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playpause.Click
        If Me.tit.playState = WMPPlayState.wmppsPlaying Then
            Me.tit.Ctlcontrols.pause()
        ElseIf Me.tit.playState = WMPPlayState.wmppsPaused Then
            Me.tit.Ctlcontrols.play()
        ElseIf Me.tit.playState = WMPPlayState.wmppsStopped Then
            Me.tit.Ctlcontrols.play()
        Else
            Me.tit.Ctlcontrols.play()
        End If
    End Sub

    Private Sub ff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ff.Click
        Me.tit.Ctlcontrols.fastForward()
    End Sub

    Private Sub rw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rw.Click
        Me.tit.Ctlcontrols.fastReverse()
    End Sub

    ''' <summary>
    ''' Shows the pause image and "Pause" text only while playing; every other state shows play.
    ''' This matches what playpause and the Play menu item do on click.
    ''' </summary>
    Private Sub playontr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playontr.Tick
        If Me.tit.playState = WMPPlayState.wmppsPlaying Then
            Me.playpause.BackgroundImage = My.Resources._1351883728_media_pause
        ElseIf Me.tit.playState = WMPPlayState.wmppsPaused Then
            Me.playpause.BackgroundImage = My.Resources._1351883752_media_play
        ElseIf Me.tit.playState = WMPPlayState.wmppsStopped Then
            Me.playpause.BackgroundImage = My.Resources._1351883752_media_play
        ElseIf Me.tit.playState = WMPPlayState.wmppsReady Then
            Me.playpause.BackgroundImage = My.Resources._1351883752_media_play
        Else
            Me.playpause.BackgroundImage = My.Resources._1351883752_media_play
        End If

        If Me.tit.playState = WMPPlayState.wmppsPlaying Then
            Me.PlayToolStripMenuItem.Text = "Pause"
        ElseIf Me.tit.playState = WMPPlayState.wmppsPaused Then
            Me.PlayToolStripMenuItem.Text = "Play"
        ElseIf Me.tit.playState = WMPPlayState.wmppsStopped Then
            Me.PlayToolStripMenuItem.Text = "Play"
        ElseIf Me.tit.playState = WMPPlayState.wmppsReady Then
            Me.PlayToolStripMenuItem.Text = "Play"
        Else
            Me.PlayToolStripMenuItem.Text = "Play"
        End If


    End Sub

    ''' <summary>
    ''' Same state rule as playpause, so the menu item and the button act alike.
    ''' </summary>
    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        If Me.tit.playState = WMPPlayState.wmppsPlaying Then
            Me.tit.Ctlcontrols.pause()
        ElseIf Me.tit.playState = WMPPlayState.wmppsPaused Then
            Me.tit.Ctlcontrols.play()
        ElseIf Me.tit.playState = WMPPlayState.wmppsStopped Then
            Me.tit.Ctlcontrols.play()
        Else
            Me.tit.Ctlcontrols.play()
        End If

    End Sub

    Private Sub FastForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastForwardToolStripMenuItem.Click
        Me.tit.Ctlcontrols.fastForward()
    End Sub

    Private Sub RewindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RewindToolStripMenuItem.Click
        Me.tit.Ctlcontrols.fastReverse()
    End Sub

    ''' <summary>
    ''' Goes through volbar_ValueChanged, so player volume and the saved setting follow. 50 stays
    ''' within range even when the time restriction has lowered Maximum to 50.
    ''' </summary>
    Private Sub Volume50ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Volume50ToolStripMenuItem.Click
        Me.volbar.Value = 50
    End Sub

    Private Sub VolumeUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeUpToolStripMenuItem.Click
        ' Steps of 5, clamped to the bar's current Maximum. Under the 50 cap, 48 + 5 = 53 gives
        ' 50.
        Me.volbar.Value = Math.Min(Me.volbar.Value + 5, Me.volbar.Maximum)
    End Sub

    Private Sub VolumeDownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeDownToolStripMenuItem.Click
        ' Clamped at Minimum. With Minimum 0, a value of 3 minus 5 gives 0.
        Me.volbar.Value = Math.Max(Me.volbar.Value - 5, Me.volbar.Minimum)
    End Sub

    Private Sub XToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem7.Click
        ' These menu items set the playback rate multiplier: 0.5 here, and 1, 2, 3, 5, 10, 25 and
        ' 50 in the handlers below.
        Me.tit.settings.rate = 0.5
    End Sub

    Private Sub XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem.Click
        Me.tit.settings.rate = 1.0
    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        Me.tit.settings.rate = 2.0
    End Sub

    Private Sub XToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem2.Click
        Me.tit.settings.rate = 3.0
    End Sub

    Private Sub XToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem3.Click
        Me.tit.settings.rate = 5.0
    End Sub

    Private Sub XToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem4.Click
        Me.tit.settings.rate = 10.0
    End Sub

    Private Sub XToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem5.Click
        Me.tit.settings.rate = 25.0
    End Sub

    Private Sub XToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem6.Click
        Me.tit.settings.rate = 50.0
    End Sub

    ''' <summary>
    ''' A playCount of 2 counts as repeat on. Clicking flips between 1 and 2 and mirrors the state
    ''' in the check mark; any other current count counts as off and is set to 2.
    ''' </summary>
    Private Sub RepeatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatToolStripMenuItem.Click
        Try
            If Me.tit.settings.playCount = 2 Then
                Me.tit.settings.playCount = 1
                Me.RepeatToolStripMenuItem.Checked = False
            Else
                Me.tit.settings.playCount = 2
                Me.RepeatToolStripMenuItem.Checked = True
            End If
        Catch ex As Exception
            MsgBox("Play Error 5. Unable to set replay integer to 2.", MsgBoxStyle.Critical, "Yookoo")
            LogManager.LogClient(LogSystem.LogSeverityLevel.CriticalError, "Replay count could not be changed.")

        End Try
    End Sub

    Private Sub SharingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SharingToolStripMenuItem.Click
        YookooSharing.Show()

    End Sub

    Private Sub GetInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetInfoToolStripMenuItem.Click
        CurrentTrackInfo.Show()
    End Sub

    ''' <summary>
    ''' Adds 2 each tick and wraps at exactly 100, so from 0 it runs 2, 4 … 98, 100 and then back to
    ''' 0. The bar shows only in the buffering, reconnecting, transitioning, waiting and undefined
    ''' states.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.progessloader.Value += 2
        If Me.progessloader.Value = 100 Then
            Me.progessloader.Value = 0
        End If
        If Me.tit.playState = WMPPlayState.wmppsPlaying Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsPaused Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsStopped Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsMediaEnded Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsBuffering Then
            Me.progessloader.Visible = True
        ElseIf Me.tit.playState = WMPPlayState.wmppsScanForward Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsScanReverse Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsReconnecting Then
            Me.progessloader.Visible = True
        ElseIf Me.tit.playState = WMPPlayState.wmppsReady Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsLast Then
            Me.progessloader.Visible = False
        ElseIf Me.tit.playState = WMPPlayState.wmppsTransitioning Then
            Me.progessloader.Visible = True
        ElseIf Me.tit.playState = WMPPlayState.wmppsWaiting Then
            Me.progessloader.Visible = True
        ElseIf Me.tit.playState = WMPPlayState.wmppsUndefined Then
            Me.progessloader.Visible = True
        Else
            Me.progessloader.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the first item of the sender's error queue. Only one specific error code is logged, at
    ''' crash level; other codes are ignored here.
    ''' </summary>
    Private Sub tit_MediaError(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) Handles tit.MediaError

        If CType(sender, AxWindowsMediaPlayer).Error.errorCount > 0 Then
            Dim errorItem As WMPLib.IWMPErrorItem
            errorItem = CType(sender, AxWindowsMediaPlayer).Error.Item(0)
            If errorItem.errorCode = -1072885353 Then
                LogManager.LogClient(LogSystem.LogSeverityLevel.CrashError, "TitanFramework: PANIC! An error occured within the framework. Application temporarily suspended.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' When the media ends, moves both playlist lists forward one entry, refreshes the names and
    ''' clears the caption file. Any exception in that step is swallowed by the inner catch.
    ''' </summary>
    Private Sub tit_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles tit.PlayStateChange
        Try
            If Me.tit.playState = WMPPlayState.wmppsMediaEnded Then
                Try
                    ' Both lists move together so each name keeps the index of its path. Setting
                    ' SelectedIndex past the last item throws, the inner catch absorbs it, and the
                    ' end of the list leaves the selection unchanged.
                    t_playlist.playlist_1.SelectedIndex = t_playlist.playlist_1.SelectedIndex + 1
                    t_playlist.songnamelist.SelectedIndex = t_playlist.songnamelist.SelectedIndex + 1

                    songname.Text = Me.tit.currentMedia.name

                    Me.Text = "Yookoo - " + Me.tit.currentMedia.name
                    Me.songname.Text = Me.tit.currentMedia.name
                    Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")

                    Me.tit.closedCaption.SAMIFileName = ""
                Catch ex As Exception

                End Try

            End If

            If (t_playlist.playlist_1.SelectedIndex + 1) = -1 Then
                Me.tit.URL = t_playlist.playlist_1.SelectedIndex
                Me.tit_media_dur.Enabled = True
                Me.tit.URL = t_playlist.playlist_1.SelectedIndex
                songname.Text = Me.tit.currentMedia.name
                Me.Text = "Yookoo - " + Me.tit.currentMedia.name
                Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")
                Me.tit.closedCaption.SAMIFileName = ""
                tit.Ctlcontrols.play()
            End If

        Catch ex As Exception
            ' Exceptions outside the inner block, including those from reading t_playlist, show
            ' Play Error 2.
            MsgBox("Play Error 2. Unable to change core media.", MsgBoxStyle.Critical, "Yookoo")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first error item in the same way as tit_MediaError but takes no action for any
    ''' code.
    ''' </summary>
    Private Sub tit_Warning(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_WarningEvent) Handles tit.Warning
        If CType(sender, AxWindowsMediaPlayer).Error.errorCount > 0 Then
            Dim errorItem As WMPLib.IWMPErrorItem
            errorItem = CType(sender, AxWindowsMediaPlayer).Error.Item(0)
            If errorItem.errorCode = -1072885353 Then
            End If
        End If

    End Sub

    Private Sub OpenFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFile.FileOk

    End Sub

    ''' <summary>
    ''' Moves both lists forward one entry, loads and plays the newly selected path, then refreshes
    ''' the labels. Past the end, the first SelectedIndex assignment throws before anything changes,
    ''' and the empty catch leaves playback as it was.
    ''' </summary>
    Private Sub NextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextToolStripMenuItem.Click
        Try
            t_playlist.playlist_1.SelectedIndex = t_playlist.playlist_1.SelectedIndex + 1
            t_playlist.songnamelist.SelectedIndex = t_playlist.songnamelist.SelectedIndex + 1

            Me.tit.URL = t_playlist.playlist_1.SelectedItem
            Me.tit.Ctlcontrols.play()

            songname.Text = Me.tit.currentMedia.name
            Me.Text = "Yookoo - " + Me.tit.currentMedia.name
            Me.songname.Text = Me.tit.currentMedia.name
            Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as Next in the other direction. From index 0 the new index is -1, which a ListBox
    ''' accepts as no selection rather than throwing.
    ''' </summary>
    Private Sub PreviousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousToolStripMenuItem.Click
        Try
            t_playlist.playlist_1.SelectedIndex = t_playlist.playlist_1.SelectedIndex - 1
            t_playlist.songnamelist.SelectedIndex = t_playlist.songnamelist.SelectedIndex - 1

            Me.tit.URL = t_playlist.playlist_1.SelectedItem
            Me.tit.Ctlcontrols.play()

            songname.Text = Me.tit.currentMedia.name
            Me.Text = "Yookoo - " + Me.tit.currentMedia.name
            Me.songname.Text = Me.tit.currentMedia.name
            Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Next and Previous are usable only while the playlist window is visible, and the info items
    ''' only while a URL is loaded. Polling keeps them in step without events from other forms.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If t_playlist.Visible = True Then
            NextToolStripMenuItem.Enabled = True
            PreviousToolStripMenuItem.Enabled = True
        Else
            NextToolStripMenuItem.Enabled = False
            PreviousToolStripMenuItem.Enabled = False
        End If

        If Me.tit.URL = "" Then
            GetInfoToolStripMenuItem.Enabled = False
            GetArtworkToolStripMenuItem.Enabled = False
            GetArtistDetailsToolStripMenuItem.Enabled = False
            GetTrackDetailsToolStripMenuItem.Enabled = False
            RatingToolStripMenuItem.Enabled = False
        Else
            GetInfoToolStripMenuItem.Enabled = True
            GetArtworkToolStripMenuItem.Enabled = True
            GetArtistDetailsToolStripMenuItem.Enabled = True
            GetTrackDetailsToolStripMenuItem.Enabled = True
            RatingToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Replaces each space in the artist label with "%2B", the percent-encoding of "+", and opens a
    ''' search URL in the browser. The label holds "Artist - Album" when namecontroller has set it,
    ''' so "A B - C" becomes "A%2BB%2B-%2BC".
    ''' </summary>
    Private Sub GetArtistDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetArtistDetailsToolStripMenuItem.Click
        Dim artistNameHaver = Me.artistname.Text
        artistNameHaver = artistNameHaver.Replace(" ", "%2B")

        Dim allMusicOpener As String = "http://www.allmusic.com/-/search/artists/" + artistNameHaver
        System.Diagnostics.Process.Start(allMusicOpener)
    End Sub

    Private Sub GetTrackDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetTrackDetailsToolStripMenuItem.Click
        CurrentTrackInfo.Show()
    End Sub

    Private Sub GetArtworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetArtworkToolStripMenuItem.Click
        CurrentTrackInfo.Show()
    End Sub

    ''' <summary>
    ''' Shows NewPlaySpace and pauses here if a URL is loaded. It then passes the URL and current
    ''' position, so the other window picks up at the same point.
    ''' </summary>
    Private Sub InSeparateWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InSeparateWindowToolStripMenuItem.Click
        NewPlaySpace.Show()
        If Me.tit.URL = "" Then

        Else
            Me.tit.Ctlcontrols.pause()
        End If
        NewPlaySpace.AxWindowsMediaPlayer1.URL = Me.tit.URL
        NewPlaySpace.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = Me.tit.Ctlcontrols.currentPosition

    End Sub

    Private Sub volcontrols_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles volcontrols.Tick

    End Sub

    ''' <summary>
    ''' Goes full screen only when media is loaded; with no URL it returns at once.
    ''' </summary>
    Private Sub InFullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InFullScreenToolStripMenuItem.Click
        If Me.tit.URL = "" Then
            Exit Sub
        End If
        Me.tit.fullScreen = True

    End Sub

    ''' <summary>
    ''' Same rule as the other full-screen item.
    ''' </summary>
    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        If Me.tit.URL = "" Then
            Exit Sub
        End If
        Me.tit.fullScreen = True
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so its timers keep running while AeroForm is shown.
    ''' </summary>
    Private Sub SwitchToMiniModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchToMiniModeToolStripMenuItem.Click
        AeroForm.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Picks one random index from playlist_1 with a Random created on each click, loads that path,
    ''' starts both tickers and refreshes the labels.
    ''' </summary>
    Private Sub ShuffleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShuffleToolStripMenuItem.Click
        Dim val As Integer
        Dim randomizer As New Random()
        ' The upper bound is exclusive, giving 0 to Count - 1. An empty playlist has nothing to
        ' play.
        If t_playlist.playlist_1.Items.Count = 0 Then Exit Sub
        val = randomizer.Next(0, t_playlist.playlist_1.Items.Count)
        ' Reads the item by index without changing the selection, so Next and Previous afterwards
        ' move from the entry selected before.
        Me.tit.URL = t_playlist.playlist_1.Items(val).ToString
        Me.tit_media_ticker.Enabled = True
        Me.tit_media_dur.Enabled = True
        Me.tit.Ctlcontrols.play()
        songname.Text = Me.tit.currentMedia.name
        Me.Text = "Yookoo - " + Me.tit.currentMedia.name
        Me.songname.Text = Me.tit.currentMedia.name
        Me.artistname.Text = Me.tit.currentMedia.getItemInfo("Artist") + " - " + Me.tit.currentMedia.getItemInfo("Album")
    End Sub

    Private Sub RatingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatingToolStripMenuItem.Click
        MsgBox("This track is rated as: " + Me.tit.currentMedia.getItemInfo("WM/ProviderRating") + ".", MsgBoxStyle.Information, "Yookoo")
    End Sub

    ''' <summary>
    ''' Shows the playlist, asks for a .yookoo file and reads it whole. It splits the text on ";"
    ''' into paths appended to playlist_1, then appends each path's file name to songnamelist. Both
    ''' lists are added to, not replaced.
    ''' </summary>
    Private Sub OpenPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPlaylistToolStripMenuItem.Click
        t_playlist.Show()

        Try
            Dim opener As New OpenFileDialog
            opener.Filter = "Yookoo Playlist|*.yookoo"
            opener.FileName = ""
            opener.InitialDirectory = "C:\My Yookoo Playlists"
            ' The dialog result is not checked. On Cancel FileName stays "", the StreamReader
            ' constructor throws, and the empty catch adds nothing.
            opener.ShowDialog()

            Dim reader As New IO.StreamReader(opener.FileName)
            Dim text As String = reader.ReadToEnd
            reader.Close()

            ' Example: "C:\a\x.mp3;C:\b\y.wma;" splits into two paths and one empty piece from the
            ' trailing ";".
            Dim ypf = text.Split(";"c)
            For i As Integer = 0 To ypf.Count - 1
                t_playlist.playlist_1.Items.Add(ypf(i))
            Next
            t_playlist.playlist_1.Items.Remove("")

            Dim FileList As New List(Of String)(ypf)
            FileList.Remove("")

            ' The first "" piece is taken out here as it is from playlist_1, so the names keep the
            ' indices of their paths when more entries are appended. A path with no "\" is kept
            ' whole, since LastIndexOf returns -1 and the substring then starts at 0.
            For Each file In FileList
                t_playlist.songnamelist.Items.Add(file.Substring(file.LastIndexOf("\") + 1))
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LibraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LibraryToolStripMenuItem.Click
        y_library.Show()
    End Sub

    Private Sub EqualiserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualiserToolStripMenuItem.Click
        yequaliser.Show()
    End Sub

    Private Sub CyraTorSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CyraTorSupportToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://support.cyrator.com/")
    End Sub

    Private Sub DiagnosticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagnosticsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Same check as at load, but it reports "no update" in a box and writes nothing to the log.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click

        Try
            Dim wcRelease As New System.Net.WebClient
            Dim remoteVersion = wcRelease.DownloadString("http://www.cyrator.com/software/yookoovers.txt")

            If remoteVersion = "6.1.0" Then
                MsgBox("There is no update available.", MsgBoxStyle.Information, "Yookoo")
            Else
                Dim updateIntegerResponse As Integer = MsgBox("A new update, " + remoteVersion + ", is available. Would you like to download it?", MsgBoxStyle.YesNo, "Yookoo")
                If updateIntegerResponse = vbYes Then
                    System.Diagnostics.Process.Start("http://www.cyrator.com/software/yookoo.html#download")
                Else
                    'user rejected the update
                End If
            End If
        Catch ex As Exception
            MsgBox("There was a problem connecting to the server. The server may be down, or you may not be connected to the Internet.", MsgBoxStyle.Exclamation, "Yookoo")
        End Try
    End Sub

    Private Sub GracenoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GracenoteToolStripMenuItem.Click
        GNApiIntegration.Show()
    End Sub

    Private Sub YookooTurtorialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YookooTurtorialsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Shows a reminder, opens tvtuner and passes a fixed channel identifier to SimulcastChooser.
    ''' </summary>
    Private Sub TVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVToolStripMenuItem.Click
        MsgBox("Remember, to watch TV online or through a computer, you still need a TV license.", MsgBoxStyle.Information, "Yookoo")
        tvtuner.Show()
        tvtuner.SimulcastChooser("bbc_news_uk")
    End Sub

    ''' <summary>
    ''' Adding 4 to "ad" makes VB try to turn "ad" into a number for addition, which throws
    ''' InvalidCastException. The catch then shows the message box below.
    ''' </summary>
    Private Sub ForceExceptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForceExceptionToolStripMenuItem.Click
        Try

            Dim A = "ad"
            MsgBox(A + 4)

        Catch err As Exception

            ' If reads ToString only when there is an inner exception and uses "" otherwise, so
            ' the message still builds when there is none.
            Dim innerText As String = If(err.InnerException Is Nothing, "", err.InnerException.ToString)
            MsgBox("Error. An exception ocurred and the current Yookoo Player process could not be completed. Please note the following and contact CyraTor." + vbNewLine + vbNewLine + innerText + vbNewLine + vbNewLine + err.Message)

        End Try

    End Sub

    Private Sub playlistbarctl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playlistbarctl.Tick

    End Sub
End Class
