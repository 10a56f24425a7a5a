''' <summary>
''' The launch check and the main window's start.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstLaunchAnswersByCopyAndFirstRun()
        Dim check As New YookooPlayer.YookooInit
        ' The first two calls differ only in the first argument and give 1 and 2. Both calls with
        ' a False second argument give 3, whatever the other two arguments are.
        Assert.Equal("PROCESS_continueWithCode:1", check.FirstLaunch(True, True, True))
        Assert.Equal("PROCESS_continueWithCode:2", check.FirstLaunch(False, True, True))
        Assert.Equal("PROCESS_continueWithCode:3", check.FirstLaunch(True, False, True))
        Assert.Equal("PROCESS_continueWithCode:3", check.FirstLaunch(False, False, False))
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithTheSavedVolume()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   ' The volume is stored as text and must reach both the slider and the player as
                   ' the number 35.
                   settings.LastVolume = "35"
                   Dim player = Ui.StartPlayer()
                   Assert.True(player.Visible)
                   Assert.Equal(35, player.volbar.Value)
                   Assert.Equal(35, player.tit.settings.volume)
                   Assert.False(settings.FirstTime)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsKeepTheirDefaultsAndChangesAcrossASave()
        Dim settings = Alsazo.My.MySettings.Default
        ' Mono keeps the tests' settings in a folder named after the test assembly.
        For Each saved In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            ' Deleting only the test assembly's user.config files lets Reload fall back to the
            ' defaults while leaving other programs' settings alone.
            If Path.GetFileName(Path.GetDirectoryName(saved)).StartsWith("Yookoo.Tests_") Then File.Delete(saved)
        Next
        settings.Reload()
        settings.LastVolume = "35"
        settings.Save()
        ' Reloading after Save reads the stored value back. musicLocation and LibName, never set
        ' here, must still hold their defaults.
        settings.Reload()
        Assert.Equal("35", settings.LastVolume)
        Assert.Equal("C:\", settings.musicLocation)
        Assert.Equal("My Library", settings.LibName)
    End Sub

End Class
