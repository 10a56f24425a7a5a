''' <summary>
''' Shows and saves the settings the player reads: the library folders, the parental limits that
''' mainform applies at its next start, the update check and the mini window's place on top.
''' </summary>
Public Class preferencesbox

    Private Sub preferencesbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        musicLocation.Text = My.Settings.musicLocation
        videoLocation.Text = My.Settings.videoLocation
        imageLocation.Text = My.Settings.imageLocation
        TimeIncursions.Checked = My.Settings.TimeIncursions
        DisableMusic.Checked = My.Settings.DisableMusic
        DisableVideos.Checked = My.Settings.DisableVideos
        DisableRadio.Checked = My.Settings.DisableRadio
        autoUpdateFind.Checked = My.Settings.autoUpdateFind
        KeepMiniOnTop.Checked = My.Settings.KeepMiniOnTop
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.musicLocation = musicLocation.Text
        My.Settings.videoLocation = videoLocation.Text
        My.Settings.imageLocation = imageLocation.Text
        My.Settings.TimeIncursions = TimeIncursions.Checked
        My.Settings.DisableMusic = DisableMusic.Checked
        My.Settings.DisableVideos = DisableVideos.Checked
        My.Settings.DisableRadio = DisableRadio.Checked
        My.Settings.autoUpdateFind = autoUpdateFind.Checked
        My.Settings.KeepMiniOnTop = KeepMiniOnTop.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
