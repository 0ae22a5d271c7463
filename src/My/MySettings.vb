Namespace My

    Partial Friend NotInheritable Class MySettings

        ' On Save, Mono's settings provider writes every user setting, and one that still holds its
        ' default, never assigned, has no serialized value and is written empty. Giving each item
        ' its own value again makes it serialize that value before the provider writes it.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
