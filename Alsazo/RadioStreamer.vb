''' <summary>
''' Plays a radio or TV stream in mainform, as File > Open plays a file.
''' </summary>
Public Class RadioStreamer

    Private Sub playStream_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playStream.Click
        If Trim(streamAddress.Text) = "" Then
            MsgBox("Enter the address of a stream to play.", MsgBoxStyle.Information, "Yookoo")
            Exit Sub
        End If

        mainform.Timer1.Enabled = True
        mainform.tit.URL = Trim(streamAddress.Text)
        mainform.tit_media_ticker.Enabled = True
        mainform.tit_media_dur.Enabled = True
        mainform.namecontroller.Enabled = True
        mainform.tit.Ctlcontrols.play()
    End Sub

End Class
