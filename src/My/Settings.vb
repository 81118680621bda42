Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono writes a value that still comes from its DefaultSettingValue to user.config as an
        'empty string. Loading each value and handing it back to its SettingsPropertyValue makes
        'Save write the real value. No PropertyChanged events are raised by this.
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Dim current As Object = Me(setting.Name)
                Me.PropertyValues(setting.Name).PropertyValue = current
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
