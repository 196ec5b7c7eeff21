Namespace My

    ' Mono scrive in user.config un valore vuoto per le impostazioni rimaste al valore predefinito
    ' (DataScadenza, Quota, CodiceLavoro) e all'avvio seguente le rilegge vuote: prima del
    ' salvataggio ciascuna riassegna il proprio valore, così user.config lo conserva come in .NET.
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Valore As System.Configuration.SettingsPropertyValue In PropertyValues
                Valore.PropertyValue = Valore.PropertyValue
            Next
        End Sub

    End Class

End Namespace
