Namespace My

    'For Mono: its settings provider saves the settings still at their defaults as empty values,
    'and its Binding doesn't follow PropertyChanged, so the bound windows don't take a new theme.
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each valore As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                valore.PropertyValue = valore.PropertyValue
            Next
        End Sub

        Private Sub MySettings_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
            For Each finestra As Form In System.Windows.Forms.Application.OpenForms
                ReadBindings(finestra, e.PropertyName)
            Next
        End Sub

        Private Shared Sub ReadBindings(ByVal controllo As Control, ByVal impostazione As String)
            For Each legame As Binding In controllo.DataBindings
                If legame.BindingMemberInfo.BindingField = impostazione Then legame.ReadValue()
            Next
            For Each figlio As Control In controllo.Controls
                ReadBindings(figlio, impostazione)
            Next
        End Sub

    End Class

End Namespace
