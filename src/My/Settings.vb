Namespace My

    'Diese Klasse ermöglicht die Behandlung bestimmter Ereignisse der Einstellungsklasse.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Monos Einstellungsanbieter speichert nur die Werte, die gesetzt wurden, und alle übrigen leer.
        ''' Vor dem Speichern wird darum jeder Wert einmal gesetzt.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Eigenschaft As System.Configuration.SettingsProperty In Me.Properties
                Me(Eigenschaft.Name) = Me(Eigenschaft.Name)
            Next
        End Sub
    End Class
End Namespace
