Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves every setting that was never assigned as an empty value,
        ''' so after the first save the strings read back as "" and the rest as their defaults.
        ''' Assigning each loaded value to itself once makes every save write the real values.
        ''' </summary>
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                If value.PropertyValue IsNot Nothing Then value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
