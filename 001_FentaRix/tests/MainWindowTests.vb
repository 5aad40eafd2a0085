''' <summary>
''' Checks that the main window builds its tab strip from the settings and saves the settings
''' upgrade flag. Passing a setup action makes MainWindow close the running window, reset and save
''' the changed settings, and show a new one, so the YouTube and Lyrics tabs are left out. The test
''' then deletes the user.config file, whose path comes from a private property read through
''' reflection. It reads, saves and reloads Theme, and checks that a first run keeps its default
''' value.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartsWithTheTabsTheSettingsShowAndSavesTheUpgrade()
        Dim f = MainWindow(Sub(s)
                               s.TabYouTube = False
                               s.Lyrics = False
                           End Sub)
        Dim tabs = Ui.Get(Function() f.tabcMain.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray())
        Assert.Equal({"Home", "Podcasts", "Player"}, tabs)
        Ui.Do(Sub() FentaRix.My.MySettings.Default.Reload())
        Assert.False(Ui.Get(Function() FentaRix.My.MySettings.Default.CallSettingsUpgrade))

        ' A first run, with no user.config yet (its path is known once a setting is read): the
        ' settings the window reads and saves keep their defaults.
        Dim theme As String = Ui.Get(Function()
                                         Dim settings = FentaRix.My.MySettings.Default
                                         IO.File.Delete(CStr(Type.GetType("System.Configuration.CustomizableFileSettingsProvider, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089").GetProperty("UserLocalFullPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)))
                                         settings.Reload()
                                         Dim read As String = settings.Theme
                                         settings.Save()
                                         settings.Reload()
                                         Return settings.Theme
                                     End Function)
        Assert.Equal("Default", theme)
    End Sub
End Class
