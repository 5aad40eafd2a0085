''' <summary>
''' Opens RalveDor Lite from the Main tab of Options and checks the version labels and the update
''' button. OpenLite posts both clicks, because each one opens a modal window, and then waits for
''' each window by its title. CloseAll closes Lite first and Options after it, since Options stays
''' shown behind it. The newest version is read from the local server's /update/version/ page and,
''' in a second run, from an address where nothing answers. The update test shows the updater error
''' when no updater is present, and checks that Lite and Options both close.
''' </summary>
Public Class RalveDorLiteTests
    Private ReadOnly f As FentaRix.frmMain = MainWindow()

    Private Function OpenLite() As FentaRix.frmRalveDor
        Ui.Post(Sub() f.btnOptions.PerformClick())
        Dim opts = CType(WaitForWindow("Options - DaltaNo Open Player"), FentaRix.frmOptions)
        Ui.Do(Sub() opts.tabcOptions.SelectedTab = opts.tabMain)
        Ui.Post(Sub() opts.btnOpenRalveDor.PerformClick())
        Return CType(WaitForWindow("RalveDor Lite"), FentaRix.frmRalveDor)
    End Function

    Private Sub CloseAll(ByVal lite As Form)
        CloseWindow(lite)
        CloseWindow(WaitForWindow("Options - DaltaNo Open Player"))
    End Sub

    <Fact>
    Public Sub ShowsTheInstalledAndTheNewestVersion()
        Server.Pages("/update/version/") = Text.Encoding.ASCII.GetBytes("2.2.0.0" & vbLf)
        ' Options reloads the settings when it opens, so they are saved first.
        Ui.Do(Sub()
                  FentaRix.My.MySettings.Default.UpdateUrl = Server.Url & "update/"
                  FentaRix.My.MySettings.Default.Save()
              End Sub)
        Dim lite = OpenLite()
        Assert.Equal("Installed version: 2.1.0.0", Ui.Get(Function() lite.lblInstalled.Text))
        Assert.Equal("Newest version: 2.2.0.0", Ui.Get(Function() lite.lblNewest.Text))
        CloseAll(lite)

        Ui.Do(Sub()
                  FentaRix.My.MySettings.Default.UpdateUrl = DeadUrl()
                  FentaRix.My.MySettings.Default.Save()
              End Sub)
        lite = OpenLite()
        Assert.Equal("Newest version: unable to reach the update server", Ui.Get(Function() lite.lblNewest.Text))
        CloseAll(lite)
    End Sub

    <Fact>
    Public Sub UpdateStartsTheUpdaterAsTheUpdatesMenuDoes()
        Dim lite = OpenLite()
        ' No updater lies beside the test host, so the Updates menu's own error shows.
        Ui.Post(Sub() lite.btnUpdate.PerformClick())
        Assert.Contains("Unable to locate RalveDor", CloseMessage(Nothing))
        Assert.False(Ui.Get(Function() lite.Visible))
        ' Options closes too, or the player could not close for the updater.
        Assert.False(Ui.Get(Function() FentaRix.My.MyProject.Forms.frmOptions.Visible))
    End Sub
End Class
