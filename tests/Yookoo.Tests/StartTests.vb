''' <summary>
''' The launch check and the main window's start.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstLaunchAnswersByCopyAndFirstRun()
        Dim check As New YookooPlayer.YookooInit
        Assert.Equal("PROCESS_continueWithCode:1", check.FirstLaunch(True, True, True))
        Assert.Equal("PROCESS_continueWithCode:2", check.FirstLaunch(False, True, True))
        Assert.Equal("PROCESS_continueWithCode:3", check.FirstLaunch(True, False, True))
        Assert.Equal("PROCESS_continueWithCode:3", check.FirstLaunch(False, False, False))
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithTheSavedVolume()
        Ui.Run(Sub()
                   Dim settings = Ui.Settings()
                   settings.LastVolume = "35"
                   Dim player = Ui.StartPlayer()
                   Assert.True(player.Visible)
                   Assert.Equal(35, player.volbar.Value)
                   Assert.Equal(35, player.tit.settings.volume)
                   Assert.False(settings.FirstTime)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

End Class
