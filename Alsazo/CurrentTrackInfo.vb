Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports System.Globalization
Imports System.UriBuilder
Imports System.Xml
Imports System.Xml.XPath
Imports System.Diagnostics

''' <summary>
''' Shows details of the track now playing in mainform.tit and fetches its album cover from the
''' online catalogue.
''' </summary>
Public Class CurrentTrackInfo
    Private Const queryDomainString As String = "http://fai.music.metaservices.microsoft.com/ZuneAPI/"
    Private Const albumArtDomainString As String = "http://images.metaservices.microsoft.com/cover/"

    Private Sub CurrentTrackInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        trackName.Text = mainform.tit.currentMedia.name
        duration.Text = mainform.tit.currentMedia.durationString
        albumName1.Text = mainform.tit.currentMedia.getItemInfo("Album")
        artistName1.Text = mainform.tit.currentMedia.getItemInfo("Artist")
        author.Text = mainform.tit.currentMedia.getItemInfo("Author")
        IsVariableRate.Text = mainform.tit.currentMedia.getItemInfo("IsVBR")
        cright.Text = mainform.tit.currentMedia.getItemInfo("Copyright")
        pcounter.Text = mainform.tit.currentMedia.getItemInfo("PlayCount")

        Dim ALBUMNAME As String = albumName1.Text
        Dim ARTISTNAME As String = artistName1.Text

        Try
            'Search Zune's music query service (Fast Artist Indexing) for the album
            Dim albumSearchUriBuilder As New UriBuilder(queryDomainString + "Search.aspx")
            ' The artist is appended after a space only when not empty, e.g. "Abbey Road" and "The
            ' Beatles" give "Abbey Road The Beatles". Both are escaped, so an '&' or '=' in a tag
            ' stays in the search term.
            albumSearchUriBuilder.Query = String.Format("SearchString={0}{1}&locale={2}&maxNumberOfResults={3}&resultTypeString={4}&countOnly={5}", _
                Uri.EscapeDataString(ALBUMNAME), IIf(ARTISTNAME <> String.Empty, Uri.EscapeDataString(" " & ARTISTNAME), String.Empty), CultureInfo.CurrentCulture.LCID, "100", "album", "false")
            Dim albumSearchRequest As System.Net.WebRequest = WebRequest.Create(albumSearchUriBuilder.Uri)
            albumSearchRequest.Proxy = WebRequest.GetSystemWebProxy

            ' Search XML for album results and retrieve the id
            Dim albumSearchNav As XPath.XPathNavigator
            ' GetResponse blocks, so the form appears only after the search, details and image
            ' requests all finish. Each response is closed once read, as it holds its connection.
            Using albumSearchResponse As WebResponse = albumSearchRequest.GetResponse()
                albumSearchNav = New System.Xml.XPath.XPathDocument(albumSearchResponse.GetResponseStream()).CreateNavigator()
            End Using
            ' The match needs both performer and title to equal the tags exactly, so any difference in
            ' spelling or case leads to the Else branch. Each tag is given as concat() of its pieces
            ' between apostrophes and quoted apostrophes, so "Rock 'n' Roll" is matched as it is.
            albumSearchNav = albumSearchNav.SelectSingleNode(String.Format("//Result[albumPerformer=concat('{0}','') and albumFullTitle=concat('{1}','')]/id_album", ARTISTNAME.Replace("'", "',""'"",'"), ALBUMNAME.Replace("'", "',""'"",'")))

            If Not albumSearchNav Is Nothing Then
                'Use the Zune music query service (Fast Artist Indexing) to get the URL of the album's artwork.  Give it the album id we got 
                'from the search result.
                Dim albumArtUriBuilder As New UriBuilder(queryDomainString + "GetAlbumDetailsFromAlbumId.aspx")
                albumArtUriBuilder.Query = String.Format("albumId={0}&locale={1}&volume={2}", albumSearchNav.Value, CultureInfo.CurrentCulture.LCID, "1")
                Dim albumArtRequest As System.Net.WebRequest = WebRequest.Create(albumArtUriBuilder.Uri)
                albumArtRequest.Proxy = WebRequest.GetSystemWebProxy

                'Search XML for album image URLs
                Dim albumArtNav As XPath.XPathNavigator
                Using albumArtResponse As WebResponse = albumArtRequest.GetResponse()
                    albumArtNav = New System.Xml.XPath.XPathDocument(albumArtResponse.GetResponseStream()).CreateNavigator()
                End Using

                Dim largeCoverImageURL As String = albumArtNav.SelectSingleNode("//LargeCoverArtURL").Value
                Dim smallCoverImageURL As String = albumArtNav.SelectSingleNode("//SmallCoverArtURL").Value

                'Sets the image request with the artwork URL we found above
                Dim imageRequest As System.Net.WebRequest = WebRequest.Create(albumArtDomainString + largeCoverImageURL)
                imageRequest.Proxy = WebRequest.GetSystemWebProxy

                'Shows the downloaded image in the album art box
                albumart.SizeMode = PictureBoxSizeMode.StretchImage
                ' StretchImage makes the cover fill the 110x110 box whatever its size. The cover is a
                ' copy, as an image read from a stream needs that stream, which closes with its response.
                Using imageResponse As WebResponse = imageRequest.GetResponse()
                    albumart.Image = New Bitmap(Image.FromStream(imageResponse.GetResponseStream()))
                End Using
            Else
                MessageBox.Show("Album artwork could not be downloaded from 'http://artwork.example/Yookoo/CHDownloadArtworkAPI' for this album. Please try again later.")
            End If
        Catch ex As Exception
            ' A failed request, or a reply without the expected element, ends the same way as no
            ' match.
            MessageBox.Show("Album artwork could not be downloaded from 'http://artwork.example/Yookoo/CHDownloadArtworkAPI' for this album. Please try again later.")
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub progessWheel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles progessWheel.ValueChanged
    End Sub
    Private Sub progresstimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles progresstimer.Tick
        ' Each tick adds 10, so starting from 0 the wheel hides after 10 ticks; the check needs
        ' the value to land exactly on 100.
        progessWheel.Value = progessWheel.Value + 10
        If progessWheel.Value = 100 Then
            progessWheel.Visible = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Search artist
        Try
            ' "::" is the designer placeholder, so it means the artist tag was never filled in.
            If artistName1.Text = "" Or artistName1.Text = "::" Then
                MsgBox("No artist has been found. Unable to search.", MsgBoxStyle.Information, "Yookoo")
            Else
                Dim artistURL As String
                Dim artist As String
                artist = artistName1.Text
                ' "%2B" is an encoded '+', e.g. "The Beatles" becomes "The%2BBeatles".
                artist = artist.Replace(" ", "%2B")
                artistURL = "http://www.allmusic.com/search/artists/" + artist
                Process.Start(artistURL)
            End If
        Catch ex As Exception
            MsgBox("Error. Unable to place 'artist' text in to 'websearch' function.", MsgBoxStyle.Exclamation, "Yookoo")
        End Try
    End Sub
End Class
