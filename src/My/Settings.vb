Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Image2LabelFlashConverter.My.MySettings
            Get
                Return Global.Image2LabelFlashConverter.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a setting that still holds its default as an empty
        ' value, which reads back blank; giving each value to itself again has it written out.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                setting.PropertyValue = setting.PropertyValue
            Next
        End Sub
    End Class
End Namespace
