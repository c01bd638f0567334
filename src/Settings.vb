Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider leaves the program's .exe.config out of connection-string
        ''' settings: take the connection string from its connectionStrings there, as .NET does.
        ''' </summary>
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles MyBase.SettingsLoaded
            Dim entry = System.Configuration.ConfigurationManager.ConnectionStrings("CustomAppointment.My.MySettings.AppointmentExampleConnectionString")
            If entry IsNot Nothing Then
                Me("AppointmentExampleConnectionString") = entry.ConnectionString
            End If
        End Sub
    End Class
End Namespace
