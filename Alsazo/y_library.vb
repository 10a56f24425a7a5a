' Lists media files found under configured folders in the files list view and passes chosen
' entries to the main form's player or to the playlist form. Choosing a source in sourceList
' clears the list and re-enables sourceFilesController. The timer's next tick scans that source's
' folder and adds one row per file, with the name first and the directory second. The play button
' and Button2 read those two columns back to rebuild full paths, so a change to the column order
' must be matched there. Closing the form stops the main form's playback and resets its timers,
' progress bar and time labels.
Imports System.IO
Imports System.IO.Directory
Imports System.Drawing.Icon
Imports System.Drawing
Imports YookooPlayer

Public Class y_library
    Private Sub y_library_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Playback started from this form is stopped on close, and the two timers that playbutton
        ' enabled are switched off so they stop updating the main form.
        mainform.tit.Ctlcontrols.stop()
        mainform.tit_media_dur.Enabled = False
        mainform.tit_media_ticker.Enabled = False
        mainform.tit_media_progressionbar.Value = 0
        mainform.lblDuration.Text = "00:00"
        mainform.lblCurrent.Text = "00:00"
    End Sub
    Private Sub y_library_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Enabling the timer at load makes its first tick list whatever source sourceList already
        ' has selected.
        sourceFilesController.Enabled = True
    End Sub
    Private Sub List_Refresh()
        Dim s As String

        Dim row(2) As String
        Dim aFileInfo As System.IO.FileInfo
        files.BeginUpdate()
        files.Items.Clear()

        ' Scans the user's Music folder and every subfolder. GetFiles returns the whole tree as
        ' one array before the extension filter runs, and only .mp3, .wav and .wma pass here,
        ' fewer types than the tick's music branch accepts.
        For Each s In Directory.GetFiles(My.Computer.FileSystem.SpecialDirectories.MyMusic, "*.*", SearchOption.AllDirectories).Where(Function(fileName) fileName.ToLower.EndsWith(".mp3") OrElse fileName.ToLower.EndsWith(".wav") OrElse fileName.ToLower.EndsWith(".wma"))
            aFileInfo = New System.IO.FileInfo(s)
            ' A file is listed only when neither its Hidden nor its System attribute is set,
            ' because the And with the two flags is zero only then.
            If (aFileInfo.Attributes And (FileAttributes.System Or FileAttributes.Hidden)) = 0 Then
                ' Column 0 holds the file name and column 1 its directory. The same row array is
                ' refilled for each file, and its third slot is never set.
                row(0) = aFileInfo.Name
                row(1) = aFileInfo.Directory.ToString
                files.Items.Add(New ListViewItem(row))
            End If
        Next
        files.Focus()
        files.EndUpdate()
        ' The list view's Text is set to the number of rows listed, for example "12" after twelve
        ' files.
        files.Text = files.Items.Count.ToString
    End Sub


    Private Sub files_SelectedIndexChanged(sender As Object, e As EventArgs) Handles files.SelectedIndexChanged

    End Sub

    Private Sub playbutton_Click(sender As Object, e As EventArgs) Handles playbutton.Click
        If files.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            Dim fi As ListViewItem = files.SelectedItems(0)

            ' Rebuilds the full path from the two columns: directory "C:\Music\Rock" and name
            ' "a.mp3" give "C:\Music\Rock\a.mp3". Only the first selected row is played.
            Dim path As String = fi.SubItems(1).Text + "\" + fi.Text

            ' The main form's timers are enabled along with playback so its time display follows
            ' the new file. The URL is set before play() so the player loads this file.
            mainform.Timer1.Enabled = True
            mainform.tit.URL = path
            mainform.tit_media_ticker.Enabled = True
            mainform.tit_media_dur.Enabled = True
            mainform.tit.Ctlcontrols.play()

            fi = Nothing
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not files.SelectedItems.Count = 0 Then
            ' Every selected row is sent. Its name and full path are added in the same order, so
            ' position i in songnamelist matches position i in playlist_1.
            For Each fi As ListViewItem In files.SelectedItems
                t_playlist.Show()
                With t_playlist
                    .songnamelist.Items.Add(fi.SubItems(0).Text)
                    .playlist_1.Items.Add(fi.SubItems(1).Text + "\" + fi.SubItems(0).Text)
                End With
            Next

        End If

    End Sub


   
    ''' <summary>
    ''' Runs one listing per enable, chosen by sourceList index in the designer's item order (0
    ''' Music, 1 Video, 2 Photos), and disables itself as a listing starts, so that a message box
    ''' shown during the listing or for its error lets no further tick list again. With no source
    ''' chosen (index -1) it stays enabled and keeps ticking without listing anything.
    ''' </summary>
    Private Sub sourceFilesController_Tick(sender As Object, e As EventArgs) Handles sourceFilesController.Tick
        Try

            If sourceList.SelectedIndex = 0 Then
                'list music files

                Dim s As String

                Dim row(2) As String
                Dim aFileInfo As System.IO.FileInfo


                ' The timer is disabled before the scan, so a failure below leaves it off until
                ' sourceList changes again.
                sourceFilesController.Enabled = False
                ' BeginUpdate holds back redrawing while rows are added. The Catch block calls
                ' EndUpdate so that a scan that throws still ends the update.
                files.BeginUpdate()

                files.Items.Clear()
                ' The name is lower-cased before the match, so a file named "SONG.MP3" matches
                ' ".mp3" too.
                For Each s In Directory.GetFiles(My.Settings.musicLocation, "*.*", SearchOption.AllDirectories).Where(Function(fileName) fileName.ToLower.EndsWith(".mp3") OrElse fileName.ToLower.EndsWith(".wav") OrElse fileName.ToLower.EndsWith(".wma") OrElse fileName.ToLower.EndsWith(".au") OrElse fileName.ToLower.EndsWith(".snd") OrElse fileName.ToLower.EndsWith(".mp2") OrElse fileName.ToLower.EndsWith(".m3u") OrElse fileName.ToLower.EndsWith(".aif") OrElse fileName.ToLower.EndsWith(".aiff") OrElse fileName.ToLower.EndsWith(".aifc"))


                    ' A path over 260 characters is reported and skipped, so one message box
                    ' appears for each such file. A path of exactly 260 characters is still read.
                    If s.Length > 260 Then
                        MsgBox("Error. Yookoo can not get files with a path longer than 260 characters. Making the path shorter may solve this issue. The current path length is " + s.Length.ToString + ".", MsgBoxStyle.Critical, "Yookoo")
                    Else
                        aFileInfo = New System.IO.FileInfo(s)
                        If (aFileInfo.Attributes And (FileAttributes.System Or FileAttributes.Hidden)) = 0 Then
                            row(0) = aFileInfo.Name
                            row(1) = aFileInfo.Directory.ToString
                            files.Items.Add(New ListViewItem(row))
                        End If
                    End If

                Next

                files.Focus()
                files.EndUpdate()
                files.Text = files.Items.Count.ToString

            ElseIf sourceList.SelectedIndex = 1 Then
                'list video files
                Dim s As String

                Dim row(2) As String
                Dim aFileInfo As System.IO.FileInfo

                sourceFilesController.Enabled = False
                files.BeginUpdate()
                files.Items.Clear()

                ' Runs the same scan as the music branch, but over videoLocation with video
                ' extensions. Continue For below skips long paths just as the Else does in the
                ' other branches.
                For Each s In Directory.GetFiles(My.Settings.videoLocation, "*.*", SearchOption.AllDirectories).Where(Function(fileName) fileName.ToLower.EndsWith(".mp4") OrElse fileName.ToLower.EndsWith(".wmv") OrElse fileName.ToLower.EndsWith(".wm") OrElse fileName.ToLower.EndsWith(".mpeg") OrElse fileName.ToLower.EndsWith(".mpg") OrElse fileName.ToLower.EndsWith(".m1v") OrElse fileName.ToLower.EndsWith(".ivf") OrElse fileName.ToLower.EndsWith(".avi"))
                    If s.Length > 260 Then
                        MsgBox("Error. Yookoo can not get files with a path longer than 260 characters. Making the path shorter may solve this issue. The current path length is " + s.Length.ToString + ".", MsgBoxStyle.Critical, "Yookoo")
                        Continue For
                    End If

                    aFileInfo = New System.IO.FileInfo(s)
                    If (aFileInfo.Attributes And (FileAttributes.System Or FileAttributes.Hidden)) = 0 Then
                        row(0) = aFileInfo.Name
                        row(1) = aFileInfo.Directory.ToString
                        files.Items.Add(New ListViewItem(row))
                    End If
                Next

                files.Focus()
                files.EndUpdate()
                files.Text = files.Items.Count.ToString

            ElseIf sourceList.SelectedIndex = 5 Then
                'internet files
            ElseIf sourceList.SelectedIndex = 2 Then
                'image files
                Dim s As String

                Dim row(2) As String
                Dim aFileInfo As System.IO.FileInfo

                sourceFilesController.Enabled = False
                files.BeginUpdate()
                files.Items.Clear()

                ' Lists image files under imageLocation with any of six accepted extensions, in
                ' the same way as the music branch.
                For Each s In Directory.GetFiles(My.Settings.imageLocation, "*.*", SearchOption.AllDirectories).Where(Function(fileName) fileName.ToLower.EndsWith(".png") OrElse fileName.ToLower.EndsWith(".jpg") OrElse fileName.ToLower.EndsWith(".jpeg") OrElse fileName.ToLower.EndsWith(".tiff") OrElse fileName.ToLower.EndsWith(".tif") OrElse fileName.ToLower.EndsWith(".bmp"))
                    If s.Length > 260 Then
                        MsgBox("Error. Yookoo can not get files with a path longer than 260 characters. Making the path shorter may solve this issue. The current path length is " + s.Length.ToString + ".", MsgBoxStyle.Critical, "Yookoo")
                    Else
                        aFileInfo = New System.IO.FileInfo(s)
                        If (aFileInfo.Attributes And (FileAttributes.System Or FileAttributes.Hidden)) = 0 Then
                            row(0) = aFileInfo.Name
                            row(1) = aFileInfo.Directory.ToString
                            files.Items.Add(New ListViewItem(row))
                        End If
                    End If
                Next
                files.Focus()
                files.EndUpdate()
                files.Text = files.Items.Count.ToString
            Else

            End If
        Catch ex As Exception
            ' Reached when GetFiles throws, for example on a missing folder or one that cannot be
            ' read. The whole listing is abandoned, the list stays cleared, and the message shows
            ' the exception text.
            files.EndUpdate()
            MsgBox("Error. An exception ocurred and the current Yookoo Player process could not be completed. Please note the following and contact CyraTor." & vbNewLine & vbNewLine & ex.Message)
        End Try
    End Sub

   
    Private Sub sourceList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sourceList.SelectedIndexChanged
        ' Clearing here empties the list at once, even for choices that no branch lists, such as
        ' index 3, 4 or 5. Re-enabling the timer makes its next tick scan for the new choice.
        files.Items.Clear()
        sourceFilesController.Enabled = True
    End Sub
End Class
