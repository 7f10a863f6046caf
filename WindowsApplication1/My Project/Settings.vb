Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono schreibt beim Speichern jeden Wert, einen nie gesetzten aber leer: jeder Wert wird
        'vorher gesetzt, so bleibt auch der Standardwert (Datenbank-Link) erhalten
        Private Sub Werte_setzen() Handles Me.SettingsSaving
            For Each wert As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                wert.PropertyValue = wert.PropertyValue
            Next
        End Sub
    End Class
End Namespace
