Namespace My
    
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves a value that was never assigned as empty, which loses its
        ''' default for good; assigning each loaded value to itself makes it save as it reads.
        ''' </summary>
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    
    End Class
    
End Namespace
