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
    End Sub
End Class
