' Stand-in for the Windows settings store, which saves only the settings a run has changed. Mono's
' store saves every setting, one still at its default as an empty value, and the next start reads
' that empty value in place of the default (About loses its version, the reference tables their
' file name). A setting read back empty is put back at its default.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub RestoreDefaults(sender As Object, e As Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            For Each value In PropertyValues.Cast(Of Configuration.SettingsPropertyValue).ToList()
                If CStr(value.PropertyValue) = "" Then
                    PropertyValues.Remove(value.Name)
                    PropertyValues.Add(New Configuration.SettingsPropertyValue(value.Property))
                End If
            Next
        End Sub
    End Class
End Namespace
