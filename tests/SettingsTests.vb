Public Class SettingsTests
    <Fact>
    Sub SettingsLeftAtTheirDefaultsAreBackAfterSaveAndReload()
        Ui.OnMainThread(
            Sub()
                Dim settings = Global.TimeApp.My.Settings
                ' A first run: Mono's settings provider, whose path is set once a setting is read,
                ' finds no user.config.
                Dim unused = settings.Comment
                Dim provider = Type.GetType("System.Configuration.CustomizableFileSettingsProvider, System")
                IO.File.Delete(CStr(provider.GetProperty("UserLocalFullPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
                settings.Reload()
                ' Read as TimeApp_Load reads them; only the notes are set, as at closing.
                Dim loaded = {settings.AlarmT, settings.AlarmON, settings.AlarmEvent}
                settings.Comment = "Buy eggs"
                settings.Save()
                settings.Reload()
                Assert.Equal({"09:00", "False", "Alarm Event?"}, loaded)
                Assert.Equal(loaded, {settings.AlarmT, settings.AlarmON, settings.AlarmEvent})
                Assert.Equal("Buy eggs", settings.Comment)
            End Sub)
    End Sub
End Class
