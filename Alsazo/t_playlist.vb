''' <summary>
''' The playlist window. playlist_1 holds the full paths and stays hidden; songnamelist shows the
''' names at the same indices, so picking a name selects its path.
''' </summary>
Public Class t_playlist

    Private Sub songnamelist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles songnamelist.SelectedIndexChanged
        playlist_1.SelectedIndex = songnamelist.SelectedIndex
    End Sub

    ''' <summary>
    ''' Plays the chosen entry in mainform as its PlaySong plays the selected one.
    ''' </summary>
    Private Sub songnamelist_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles songnamelist.DoubleClick
        If playlist_1.SelectedItem Is Nothing Then Exit Sub
        mainform.tit.URL = playlist_1.SelectedItem
        mainform.tit.Ctlcontrols.play()
        mainform.tit_media_ticker.Enabled = True
        mainform.tit_media_dur.Enabled = True
    End Sub

End Class
