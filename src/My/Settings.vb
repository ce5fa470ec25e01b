Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Daily_DGV only hands an analysis grid to its preview while the program runs; a grid can't be written to the
        ''' settings file, so it is emptied before the settings are saved (on exit); the others are saved as they are.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Daily_DGV = Nothing
        End Sub

    End Class
End Namespace
