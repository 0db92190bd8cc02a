Imports System.Configuration

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Some settings providers (Mono's) write only the settings assigned since the start and
        ''' write every other one blank, so each setting is assigned to itself before a save.
        ''' </summary>
        Private Sub WriteEverySetting(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
