''' <summary>
''' Clicks the main window's menu and tray items and checks the window, setting or player change
''' each one gives. Every test works on the default frmMain from MainWindow(), which stays open
''' between tests, so the open track and tab carry over. Settings are reset only when that window is
''' shown anew, so tests that aim ConnectionCheckUrl at DeadUrl() set it back to Server.Url at the
''' end. Ui.Do and Ui.Get wait for the UI thread to finish. Clicks that open a modal window or a
''' message box go through Ui.Post instead, and the test then finds that window with WaitForWindow
''' or CloseMessage.
''' </summary>
Public Class MainMenuTests
    Private ReadOnly f As FentaRix.frmMain = MainWindow()

    <Fact>
    Public Sub EnhancedAudioControlOpensAndActsOnThePlayer()
        ' A 30-second song instead of MakeSong's 4-second default, so the track is still going
        ' when the pause is clicked.
        Ui.Do(Sub() f.OpnFile(MakeSong("e.wav", "Ann Artist", "Eac Song", 30)))
        ' Clicked through Ui.Do, which returns only after the click handler does, so the Enhanced
        ' Audio Control window has to open without blocking the UI thread.
        Ui.Do(Sub() f.btnEAC.PerformClick())
        Dim eac = CType(WaitForWindow("Enhanced Audio Control"), FentaRix.frmEAC)
        Ui.Do(Sub() eac.btnPause.PerformClick())
        Assert.False(Ui.Get(Function() f.ctlPlayer.IsPlaying))
        ' Setting TrackBar.Value from code raises ValueChanged, and the next assert checks that
        ' the window passes the new value on to the main player.
        Ui.Do(Sub() eac.trackVolume.Value = 30)
        Assert.Equal(30, Ui.Get(Function() f.ctlPlayer.Volume))
        CloseWindow(eac)
    End Sub

    <Fact>
    Public Sub StreamerAndKeyboardOpen()
        Ui.Do(Sub() f.btnMywnplayer.PerformClick())
        CloseWindow(WaitForWindow("Mywn Music Streamer - DaltaNo Open Player"))
        Ui.Do(Sub() f.btnKeyboard.PerformClick())
        Dim keys = CType(WaitForWindow("Keyboard - DaltaNo Open Player"), FentaRix.frmKeyboard)
        ' The two flow panels hold 24 buttons between them, keys and chords together.
        Assert.Equal(24, Ui.Get(Function() keys.flpKeys.Controls.Count + keys.flpChords.Controls.Count))
        ' No key wraps to a row out of sight.
        Assert.True(Ui.Get(Function() keys.flpKeys.Controls.Cast(Of Control).Concat(keys.flpChords.Controls.Cast(Of Control)).All(Function(k) k.Bottom <= k.Parent.Height)))
        CloseWindow(keys)
    End Sub

    <Fact>
    Public Sub AddonsOpensOptionsOnTheAddonsTab()
        ' Posted, because Options opens as a modal dialog and a blocking invoke would not return
        ' until it closed.
        Ui.Post(Sub() f.btnAddon.PerformClick())
        Dim opts = CType(WaitForWindow("Options - DaltaNo Open Player"), FentaRix.frmOptions)
        Assert.Same(opts.tabAddons, Ui.Get(Function() opts.tabcOptions.SelectedTab))
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub TaskbarRemoteShowsHidesAndIsStored()
        ' The item is only enabled on machines whose name holds "MM-".
        Ui.Do(Sub() f.btnControlTaskbar.Enabled = True)
        ' The starting state is read first, so the test holds whichever way the tray icon starts.
        Dim before As Boolean = Ui.Get(Function() f.niControl.Visible)
        Ui.Do(Sub() f.btnControlTaskbar.PerformClick())
        Assert.Equal(Not before, Ui.Get(Function() f.niControl.Visible))
        ' Reload drops the values held in memory and reads the saved ones, so the next assert
        ' shows that the click saved MediaRemote and did not only change it.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.Reload())
        Assert.Equal(Not before, Ui.Get(Function() FentaRix.My.MySettings.Default.MediaRemote))
    End Sub

    <Fact>
    Public Sub YouTubeMenuPutsTheTabBackAndSelectsIt()
        ' With the tab taken out of the strip, the menu item has to add it back before it can
        ' select it.
        Ui.Do(Sub() f.tabcMain.Controls.Remove(f.tabYouTube))
        Ui.Do(Sub() f.btnYTview.PerformClick())
        Assert.Same(f.tabYouTube, Ui.Get(Function() f.tabcMain.SelectedTab))
    End Sub

    <Fact>
    Public Sub InternetSpeedIsMeasuredOrSaysNoAnswer()
        ' New Byte(200000) holds 200001 zero bytes, enough to give a download that can be timed.
        Server.Pages("/speed.bin") = New Byte(200000) {}
        Ui.Do(Sub() FentaRix.My.MySettings.Default.SpeedTestUrl = Server.Url & "speed.bin")
        Ui.Post(Sub() f.btnInternetSpeed.PerformClick())
        Assert.Matches("Download speed: [0-9.]+ KB/s", CloseMessage("Internet Speed"))
        ' DeadUrl() frees the port it found, so the second measurement fails to connect and shows
        ' the no-answer message.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.SpeedTestUrl = DeadUrl())
        Ui.Post(Sub() f.btnInternetSpeed.PerformClick())
        Assert.Contains("did not answer", CloseMessage("Internet Speed"))
    End Sub

    <Fact>
    Public Sub ConnectionCheckSaysBothWays()
        Ui.Post(Sub() f.btnInternetCheck.PerformClick())
        Dim check = CType(WaitForWindow("Internet Check - DaltaNo Open Player"), FentaRix.frmNetCheck)
        ' The check that runs as the window opens is polled for. The one started by btnCheck is
        ' read straight after the click, so it has finished by the time the click returns.
        Assert.True(WaitUntil(Function() check.lblStatus.Text = "You are connected to the Internet"))
        Ui.Do(Sub()
                  FentaRix.My.MySettings.Default.ConnectionCheckUrl = DeadUrl()
                  check.btnCheck.PerformClick()
              End Sub)
        Assert.Equal("No Internet connection detected", Ui.Get(Function() check.lblStatus.Text))
        CloseWindow(check)
        ' The window stays open for later tests, so the reachable URL is put back.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.ConnectionCheckUrl = Server.Url)
    End Sub

    <Fact>
    Public Sub StartWithoutAConnectionOffersRetry()
        Ui.Do(Sub() FentaRix.My.MySettings.Default.ConnectionCheckUrl = DeadUrl())
        ' ShowDialog blocks the UI thread until the dialog closes, so it is posted.
        Ui.Post(Sub() FentaRix.My.MyProject.Forms.frmInternetload.ShowDialog())
        Dim load = CType(WaitForWindow("No Internet Connection - DaltaNo Open Player"), FentaRix.frmInternetload)
        Ui.Do(Sub() load.btnRetry.PerformClick())
        ' Retry against the dead address leaves the dialog open; the same click against the local
        ' server closes it.
        Assert.True(Ui.Get(Function() load.Visible))
        Ui.Do(Sub()
                  FentaRix.My.MySettings.Default.ConnectionCheckUrl = Server.Url
                  load.btnRetry.PerformClick()
              End Sub)
        Assert.False(Ui.Get(Function() load.Visible))
    End Sub

    <Fact>
    Public Sub StatusClickShowsTheTracksTags()
        Ui.Do(Sub() f.OpnFile(MakeSong("t.wav", "Tag Artist", "Tag Song")))
        Ui.Post(Sub() f.tagFilename.PerformClick())
        Dim said As String = CloseMessage("Track Information")
        Assert.Contains("Title: Tag Song", said)
        Assert.Contains("Performer: Tag Artist", said)
        ' MakeSong's default length of 4 seconds shows as 0:04.
        Assert.Contains("Length: 0:04", said)
    End Sub

    <Fact>
    Public Sub TrayNowPlayingRestoresThePlayer()
        ' Starting from the Home tab and a minimized window shows that the Now Playing item both
        ' restores the window and switches it to the Player tab.
        Ui.Do(Sub()
                  f.tabcMain.SelectedTab = f.tabHome
                  f.WindowState = FormWindowState.Minimized
                  f.niCoverart.PerformClick()
              End Sub)
        Assert.Equal(FormWindowState.Normal, Ui.Get(Function() f.WindowState))
        Assert.Same(f.tabPlayer, Ui.Get(Function() f.tabcMain.SelectedTab))
    End Sub
End Class
