Imports System.IO
Imports System.IO.Compression
Imports System.Reflection

Public Class DialogTests
    Private ReadOnly f As FentaRix.frmMain = MainWindow()

    ''' <summary>
    ''' Fires a protected handler such as OnClick as if the user had acted. GetMethod needs exactly
    ''' one non-public instance method with that name, and args is passed as its only parameter.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' The click is posted because it opens the Options dialog, and a ShowDialog call does not
    ''' return until that dialog closes. The window is then found by its title, and the caller must
    ''' close it.
    ''' </summary>
    Private Function OpenOptions() As FentaRix.frmOptions
        Ui.Post(Sub() f.btnOptions.PerformClick())
        Return CType(WaitForWindow("Options - DaltaNo Open Player"), FentaRix.frmOptions)
    End Function

    <Fact>
    Public Sub AboutShowsTheVersionHelpAndBadge()
        Ui.Post(Sub() f.btnAbout.PerformClick())
        Dim about = CType(WaitForWindow("About - DaltaNo Open Player"), FentaRix.frmAbout)
        Assert.Equal("Version 2.1.0.0", Ui.Get(Function() about.Controls.Find("txtProdVersion", True)(0).Text))
        Assert.Equal("Copyright © DaltaNo", Ui.Get(Function() about.Controls.Find("txtCopyright", True)(0).Text))
        Assert.True(Ui.Get(Function() about.HelpButton))
        Ui.Post(Sub() Raise(about, "OnHelpButtonClicked", New ComponentModel.CancelEventArgs()))
        CloseWindow(WaitForWindow("Help - DaltaNo Open Player"))
        ' With the connection check aimed at a dead address, a click on the badge gives the No
        ' Internet Connection window. Restoring the test server afterwards makes the same click
        ' open the certificate window, so this order matters.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.ConnectionCheckUrl = DeadUrl())
        Ui.Post(Sub() Raise(about.imgGold, "OnClick", EventArgs.Empty))
        CloseWindow(WaitForWindow("No Internet Connection"))
        Ui.Do(Sub() FentaRix.My.MySettings.Default.ConnectionCheckUrl = Server.Url)
        Ui.Post(Sub() Raise(about.imgGold, "OnClick", EventArgs.Empty))
        CloseWindow(WaitForWindow("Media Security Certificate - DaltaNo Open Player"))
        CloseWindow(about)
    End Sub

    <Fact>
    Public Sub ThemeChoiceRecoloursTheMainWindow()
        Dim opts = OpenOptions()
        Ui.Do(Sub() opts.cbTheme.SelectedItem = "White")
        ' White uses the form's own palette and a white back colour, while Graphite uses the
        ' built-in Office 2007 black palette.
        Assert.Same(f.ThemeWhite, Ui.Get(Function() f.KryptonManager.GlobalPalette))
        Assert.Equal(Drawing.Color.White, Ui.Get(Function() f.BackColor))
        Ui.Do(Sub() opts.cbTheme.SelectedItem = "Graphite")
        Assert.Same(ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteOffice2007Black, Ui.Get(Function() f.KryptonManager.GlobalPalette))
        ' Reload reads the saved settings back, so this check proves the theme choice was saved
        ' and not just held in memory.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.Reload())
        Assert.Equal("Graphite", Ui.Get(Function() FentaRix.My.MySettings.Default.Theme))
        ' Resetting to Default lets later tests start from the usual look.
        Ui.Do(Sub() opts.cbTheme.SelectedItem = "Default")
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub OptionsRemoveAndRestoreTabs()
        Dim opts = OpenOptions()
        ' Unchecking the box both removes the Home tab page and clears the saved TabHome setting,
        ' and checking it again puts the page back.
        Ui.Do(Sub() opts.cbHome.Checked = False)
        Assert.DoesNotContain(f.tabHome, Ui.Get(Function() f.tabcMain.TabPages.Cast(Of TabPage).ToList()))
        Assert.False(Ui.Get(Function() FentaRix.My.MySettings.Default.TabHome))
        Ui.Do(Sub() opts.cbHome.Checked = True)
        Assert.Contains(f.tabHome, Ui.Get(Function() f.tabcMain.TabPages.Cast(Of TabPage).ToList()))
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub ErrorReportingAsksBeforeItTurnsOff()
        Dim opts = OpenOptions()
        ' Posted, because unchecking raises a question box that blocks until it is answered. The
        ' test answers No and then expects reporting to end up off, and WaitUntil allows for the
        ' change landing after the box closes.
        Ui.Post(Sub() opts.cbSendErrorReport.Checked = False)
        CloseMessage("", "No")
        Assert.True(WaitUntil(Function() Not FentaRix.My.MySettings.Default.ErrorReporting))
        Ui.Do(Sub() opts.cbSendErrorReport.Checked = True)
        Assert.True(Ui.Get(Function() FentaRix.My.MySettings.Default.ErrorReporting))
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub AddonsAreListedTestedAndNeedASelection()
        ' Builds an add-on folder in the program's own directory, with a display name and a file
        ' name.
        Dim addons As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "addons", "hello")
        Directory.CreateDirectory(addons)
        File.WriteAllText(Path.Combine(addons, "addon.name"), "Hello Add-on")
        File.WriteAllText(Path.Combine(addons, "addon.file"), "hello.sh")
        ' Disposing the default Options instance makes My.Forms build a new one on next use, so
        ' the new list includes the folder just made.
        Ui.Do(Sub() FentaRix.My.MyProject.Forms.frmOptions.Dispose())
        Dim opts = OpenOptions()
        Ui.Do(Sub() opts.tabcOptions.SelectedTab = opts.tabAddons)
        Assert.True(WaitUntil(Function() opts.lbAddons.Items.Contains("Hello Add-on")))
        ' With no add-on selected, the test button only prompts to install one.
        Ui.Post(Sub() opts.btnTestAddon.PerformClick())
        Assert.Contains("Please install an add-on", CloseMessage("Add-on Test System"))
        Ui.Do(Sub() opts.lbAddons.SelectedItem = "Hello Add-on")
        Ui.Post(Sub() opts.btnTestAddon.PerformClick())
        ' The report joins the folder name and the file with " | ", then adds a verification line.
        ' Carriage returns are removed so only line feeds are compared.
        Assert.Contains("hello | hello.sh" & vbLf & "Add-on Verification: OK", CloseMessage("Add-on Test System").Replace(vbCr, ""))
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub LastFmGrantStoresAndSavesTheSession()
        Ui.Do(Sub()
                  ' The key is cleared and saved first, so a non-empty key later can only come
                  ' from this grant.
                  FentaRix.My.MySettings.Default.LastFMSessionKey = ""
                  FentaRix.My.MySettings.Default.Save()
              End Sub)
        Dim opts = OpenOptions()
        Ui.Do(Sub() opts.tabcOptions.SelectedTab = opts.tabLastfm)
        Ui.Post(Sub() opts.btnLastfmGrant.PerformClick())
        Dim grant = WaitForWindow("Last.fm - Grant Permission")
        Ui.Do(Sub() CType(grant.Controls("btnAllow"), Button).PerformClick())
        Assert.Contains("successfully granted", CloseMessage(Nothing))
        Assert.True(WaitUntil(Function() FentaRix.My.MySettings.Default.LastFMSessionKey <> ""))
        Dim key As String = Ui.Get(Function() FentaRix.My.MySettings.Default.LastFMSessionKey)
        ' The session key is 32 lowercase hexadecimal characters.
        Assert.Matches("^[0-9a-f]{32}$", key)
        ' The grant also writes the key to a file under the user's ApplicationData folder.
        Dim config As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "DaltaNo", "FentaRix", "lastfm.config")
        Assert.Equal(key, File.ReadAllText(config))
        ' A second grant that is declined gives its own message.
        Ui.Post(Sub() opts.btnLastfmGrant.PerformClick())
        Ui.Do(Sub() CType(WaitForWindow("Last.fm - Grant Permission").Controls("btnDecline"), Button).PerformClick())
        Assert.Contains("Access declined.", CloseMessage(Nothing))
        CloseWindow(opts)
    End Sub

    <Fact>
    Public Sub NetworkTabBuildsTheTargetByProtocol()
        Ui.Post(Sub() f.btnOpenNetworkMenu.PerformClick())
        Dim dlg = CType(WaitForWindow("Open - DaltaNo Open Player"), FentaRix.frmAdvOpen)
        Dim target As Func(Of String) = Function()
                                            ' The playback target is the private PlayFormat
                                            ' followed by PlayObject, both read by reflection.
                                            Dim field = Function(n As String) CStr(GetType(FentaRix.frmAdvOpen).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg))
                                            Return field("PlayFormat") & field("PlayObject")
                                        End Function
        Ui.Do(Sub()
                  dlg.txtAddress.Text = "239.0.0.1"
                  dlg.cbProtocol.SelectedIndex = 6
              End Sub)
        ' Timeshifting is unchecked, so UDP gets no timeshift filter, whether picked or typed.
        Assert.Equal("udp://239.0.0.1@:1234", Ui.Get(target))
        ' Timeshifting can be turned on for UDP only. For RTP it is disabled, and MMS uses no
        ' port.
        Assert.True(Ui.Get(Function() dlg.cbTimeshifting.Enabled))
        Ui.Do(Sub() dlg.cbTimeshifting.Checked = True)
        Assert.Equal("udp://239.0.0.1@:1234 :access-filter=timeshift", Ui.Get(target))
        Ui.Do(Sub()
                  dlg.cbTimeshifting.Checked = False
                  dlg.txtAddress.Text = "239.0.0.2"
              End Sub)
        Assert.Equal("udp://239.0.0.2@:1234", Ui.Get(target))
        Ui.Do(Sub() dlg.txtAddress.Text = "239.0.0.1")
        Ui.Do(Sub() dlg.cbProtocol.SelectedIndex = 5)
        Assert.Equal("rtp://239.0.0.1@:1234", Ui.Get(target))
        Assert.False(Ui.Get(Function() dlg.cbTimeshifting.Enabled))
        Ui.Do(Sub() dlg.cbProtocol.SelectedIndex = 2)
        Assert.Equal("mms://239.0.0.1", Ui.Get(target))
        Assert.False(Ui.Get(Function() dlg.nudPort.Enabled))
        ' Tab 1 is the disc tab. With no drives, its list starts with a placeholder entry.
        Ui.Do(Sub() dlg.LoadTab(1))
        Assert.Equal("No Drives Detected", Ui.Get(Function() CStr(dlg.cbDrives.Items(0))))
        Ui.Do(Sub() dlg.btnCancel.PerformClick())
    End Sub

    <Fact>
    Public Sub MediaActivationShowsTheCodeBox()
        Ui.Post(Sub() f.btnLaunch.PerformClick())
        Dim dlg = WaitForWindow("Media Activation")
        ' Looks only two levels down, at the children of the window's own controls.
        Assert.True(Ui.Get(Function() dlg.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).OfType(Of FentaRix.ctlActivation).Any()))
        CloseWindow(dlg)
    End Sub

    <Fact>
    Public Sub PublicCallsGiveVersionScrobbleAndWebAnswers()
        ' The default format "v[M].[m].[b]" gives v2.1.0, and adding [r] gives the fourth part, 0.
        Assert.Equal("v2.1.0", Ui.Get(Function() f.GetAppVersion()))
        Assert.Equal("2.1.0.0", Ui.Get(Function() f.GetAppVersion("[M].[m].[b].[r]")))
        ' OpnFile loads the tags into InfoTag, which GetScrobblerTrack reads, so this order is
        ' needed.
        Ui.Do(Sub() f.OpnFile(MakeSong("sc.wav", "Scrob Artist", "Scrob Song")))
        Dim track = Ui.Get(Function() f.GetScrobblerTrack())
        Assert.Equal({"Scrob Artist", "Scrob Song", "Album of Scrob Artist", "1", "Player"}, {track.Artist, track.Title, track.Album, CStr(track.TrackNumber), track.Source.ToString()})
        ' Stamped with the time the track started, not with its position.
        Assert.InRange(track.Timestamp.Seconds, DateTimeOffset.UtcNow.ToUnixTimeSeconds() - 60, DateTimeOffset.UtcNow.ToUnixTimeSeconds())

        Dim zipped As New MemoryStream
        ' leaveOpen is True, so disposing the gzip stream flushes it and still leaves zipped
        ' readable for ToArray.
        Using gz As New GZipStream(zipped, CompressionMode.Compress, True)
            Dim answer As Byte() = System.Text.Encoding.UTF8.GetBytes("<artist>Scrob Artist</artist>")
            gz.Write(answer, 0, answer.Length)
        End Using
        Server.Pages("/discogs") = zipped.ToArray()
        Server.Pages("/mb/Scrob%20Artist") = zipped.ToArray()
        Assert.Equal("<artist>Scrob Artist</artist>", Ui.Get(Function() f.RunDiscogsAPIFunction(Server.Url & "discogs")))
        ' The artist is escaped into {0}, so "Scrob Artist" becomes "Scrob%20Artist" and matches
        ' the page served above.
        Ui.Do(Sub() FentaRix.My.MySettings.Default.MusicBrainzUrl = Server.Url & "mb/{0}")
        Assert.Equal("<artist>Scrob Artist</artist>", Ui.Get(Function() CStr(f.MusicBrainzLookup("Scrob Artist"))))
        ' An unknown page fails the request, and RunDiscogsAPIFunction turns that failure into
        ' Nothing.
        Assert.Null(Ui.Get(Function() f.RunDiscogsAPIFunction(Server.Url & "missing")))
    End Sub
End Class
