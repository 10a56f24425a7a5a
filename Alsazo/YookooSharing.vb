''' <summary>
''' Shows and saves the sharing settings.
''' </summary>
Public Class YookooSharing

    ''' <summary>
    ''' Copies the three saved values into the controls; when ShareAttributes has never been saved
    ''' it is Nothing, and the text box is left as it is.
    ''' </summary>
    Private Sub YookooSharing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShareLibLocally.Checked = My.Settings.ShareLibLocally
        ShareType.Text = My.Settings.ShareType
        If My.Settings.ShareAttributes IsNot Nothing Then
            ' Each stored entry becomes one line of the text box.
            ShareAttributes.Lines = My.Settings.ShareAttributes.Cast(Of String)().ToArray()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A new collection is filled from the text box's lines, so each line becomes one entry,
        ' including an empty one.
        Dim attributes As New System.Collections.Specialized.StringCollection
        attributes.AddRange(ShareAttributes.Lines)

        My.Settings.ShareLibLocally = ShareLibLocally.Checked
        My.Settings.ShareType = ShareType.Text
        My.Settings.ShareAttributes = attributes
        ' Settings are assigned only here, so Cancel leaves every saved value unchanged.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
