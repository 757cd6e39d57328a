Imports System.Configuration
Imports AppSettings = Image2LabelFlashConverter.My.MySettings

Public Class SettingsTests

    <Fact>
    Public Sub SavedSettingsComeBackWithTheChangeAndTheDefaults()
        ' A new, empty folder for the saved settings, so that they start from no saved file.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), "i2lf-" & Guid.NewGuid().ToString("N")))

        Dim saved As New AppSettings()
        ' Form1's bindings read every setting before the settings are saved on exit.
        For Each setting As SettingsProperty In saved.Properties
            Dim value As Object = saved(setting.Name)
        Next
        saved.Invert = True
        saved.Save()

        Dim loaded As New AppSettings()
        Assert.True(loaded.Invert)
        Assert.Equal(New String() {"480", "1400", "700", "100", "MyTemplate"},
                     New String() {loaded.tx, loaded.ty, loaded.tw, loaded.th, loaded.templatename})
    End Sub

End Class
