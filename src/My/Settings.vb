Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono saves a setting that still holds its default value as an empty value; one that has been assigned is saved as it is.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As System.Configuration.SettingsPropertyValue In PropertyValues
                Setting.PropertyValue = Setting.PropertyValue
            Next
        End Sub

        'Mono's Binding doesn't read a changed setting into the other controls bound to it, so read it into each of them here.
        Private Sub MySettings_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
            For Each OpenForm As Form In Application.OpenForms
                ReadBindings(OpenForm, e.PropertyName)
            Next
        End Sub

        Private Sub ReadBindings(Parent As Control, SettingName As String)
            For Each SettingBinding As Binding In Parent.DataBindings
                If SettingBinding.DataSource Is Me AndAlso SettingBinding.BindingMemberInfo.BindingField = SettingName Then SettingBinding.ReadValue()
            Next
            For Each Child As Control In Parent.Controls
                ReadBindings(Child, SettingName)
            Next
        End Sub

    End Class

End Namespace
