Imports System.IO
Imports System.Reflection

''' <summary>
''' Opens local WAV files, a folder and an HTTP stream in the shared main window, and checks
''' playback, tags, cover art, transport buttons and window layout.
''' </summary>
Public Class PlaybackTests
    Private ReadOnly f As FentaRix.frmMain = MainWindow()

    ''' <summary>
    ''' Runs OpnFile on the UI thread and waits for it to return; it suits only files that open
    ''' without a message box.
    ''' </summary>
    Private Sub Open(ByVal target As String)
        Ui.Do(Sub() f.OpnFile(target))
    End Sub

    Private Function Playing() As Boolean
        Return Ui.Get(Function() f.ctlPlayer.IsPlaying)
    End Function

    <Fact>
    Public Sub OpensAndPlaysATaggedFile()
        ' MakeSong writes the WAV and its text tags; a 3×2 PNG is then added as the file's picture
        ' so that the cover size can be checked.
        Dim song As String = MakeSong("one.wav", "Ann Artist", "First Song")
        Dim cover As New MemoryStream
        Using art As New Drawing.Bitmap(3, 2)
            art.Save(cover, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using tagged As TagLib.File = TagLib.File.Create(song)
            tagged.Tag.Pictures = {New TagLib.Picture(New TagLib.ByteVector(cover.ToArray()))}
            tagged.Save()
        End Using
        Open(song)
        Assert.True(Playing())
        Assert.Equal("Ann Artist - First Song", Ui.Get(Function() f.tagFilename.Text))
        Assert.Same(f.tabPlayer, Ui.Get(Function() f.tabcMain.SelectedTab))
        ' The front cover shows in the window and on the tray's Now Playing item.
        Assert.Equal(New Drawing.Size(3, 2), Ui.Get(Function() f.tagArt.Image.Size))
        Assert.Equal(New Drawing.Size(3, 2), Ui.Get(Function() f.niCoverart.Image.Size))
        ' The time label is updated as playback runs, so it is polled. After about a second it
        ' reads "0:01 / 0:04" for the 4-second song, and its text goes into the failure message.
        Assert.True(Ui.WaitUntil(Function() f.tagTime.Text.StartsWith("0:01 / 0:04")), Ui.Get(Function() f.tagTime.Text))
    End Sub

    <Fact>
    Public Sub OpensAFolderAndStepsThroughIt()
        Dim first As String = MakeSong("a.wav", "Ann Artist", "First Song", 30)
        ' The second song goes into the first one's folder and is 20 seconds long, where the first
        ' is 30.
        MakeSong("b.wav", "Bob Band", "Second Song", 20, Path.GetDirectoryName(first))
        Ui.Do(Sub()
                  ' What the Open Folder menu does once its dialog gives the folder.
                  GetType(FentaRix.frmMain).GetField("PlayFolder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, True)
                  f.OpnFile(Path.GetDirectoryName(first))
              End Sub)
        ' The tracks are told apart by the length the window shows.
        Assert.True(Ui.WaitUntil(Function() f.tagTime.Text.EndsWith(" / 0:30")), Ui.Get(Function() f.tagTime.Text))
        Ui.Do(Sub() f.btnNextTrack.PerformClick())
        Assert.True(Ui.WaitUntil(Function() f.tagTime.Text.EndsWith(" / 0:20")), Ui.Get(Function() f.tagTime.Text))
        Ui.Do(Sub() f.btnPrvTrack.PerformClick())
        Assert.True(Ui.WaitUntil(Function() f.tagTime.Text.EndsWith(" / 0:30")), Ui.Get(Function() f.tagTime.Text))
    End Sub

    <Fact>
    Public Sub PausesAndResumes()
        Open(MakeSong("p.wav", "Ann Artist", "Pause Song", 30))
        Ui.Do(Sub() f.btnPause.PerformClick())
        Assert.False(Playing())
        ' Pausing also stops the timer that updates the time label.
        Assert.False(Ui.Get(Function() f.DurationTimer.Enabled))
        Dim frozen As Long = Ui.Get(Function() f.ctlPlayer.TimeGet)
        ' After 600 ms of waiting, a truly paused player reports the same position as before.
        Threading.Thread.Sleep(600)
        Assert.Equal(frozen, Ui.Get(Function() f.ctlPlayer.TimeGet))
        Ui.Do(Sub() f.btnPause.PerformClick())
        Assert.True(Playing())
        Assert.True(Ui.Get(Function() f.DurationTimer.Enabled))
    End Sub

    <Fact>
    Public Sub StopClearsThePlayer()
        Open(MakeSong("s.wav", "Ann Artist", "Stop Song", 30))
        Ui.Do(Sub() f.btnStop.PerformClick())
        Assert.False(Playing())
        ' Stop empties the name and time labels and puts back the stored no-cover image.
        Assert.Equal("", Ui.Get(Function() f.tagFilename.Text))
        Assert.Equal("", Ui.Get(Function() f.tagTime.Text))
        Assert.Same(f.noCoverArt, Ui.Get(Function() f.tagArt.Image))
    End Sub

    <Fact>
    Public Sub PlaysANetworkStreamFromTheNetworkTab()
        ' The local server hands out the bytes of a 25-second WAV at /stream/n.wav.
        Server.Pages("/stream/n.wav") = File.ReadAllBytes(MakeSong("n.wav", "Net Artist", "Net Song", 25))
        Ui.Post(Sub() f.btnOpenNetworkMenu.PerformClick())
        Dim dlg = CType(WaitForWindow("Open - DaltaNo Open Player"), FentaRix.frmAdvOpen)
        Ui.Do(Sub()
                  Assert.Same(dlg.tabNetwork, dlg.tabcAdvOpen.SelectedTab)
                  dlg.cbProtocol.SelectedIndex = 0
                  dlg.txtAddress.Text = Server.Url.Substring("http://".Length) & "stream/n.wav"
                  dlg.btnPlay.PerformClick()
              End Sub)
        ' The position has to pass zero before the length shown in the label is checked.
        Assert.True(Ui.WaitUntil(Function() f.ctlPlayer.TimeGet > 0))
        Assert.True(Ui.WaitUntil(Function() f.tagTime.Text.EndsWith(" / 0:25")), Ui.Get(Function() f.tagTime.Text))
    End Sub

    <Fact>
    Public Sub AStreamAfterAOneFileStartPlaysInTheTallLayout()
        ' Started with one file, as a file manager or a second start gives it.
        Dim song As String = MakeSong("c.wav", "Ann Artist", "Start Song")
        ' InternalCommandLine is private, so reflection sets the arguments that My.Application
        ' reports, as if the program had started with this file.
        Dim commandLine = GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' My.Application is one for each thread: the window reads the UI thread's.
        Ui.Do(Sub() commandLine.SetValue(FentaRix.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)({song})))
        Try
            Open(song)
            ' Opened as the start-up file, the window takes the short height of 195.
            Assert.Equal(195, Ui.Get(Function() f.Height))
            Server.Pages("/stream/c.wav") = File.ReadAllBytes(MakeSong("c.wav", "Net Artist", "Net Song"))
            Open(Server.Url & "stream/c.wav")
            ' A stream opened afterwards switches the window to the tall height of 526.
            Assert.Equal(526, Ui.Get(Function() f.Height))
        Finally
            ' Cleared in Finally, so later tests do not see a start-up file even if an assert
            ' fails.
            Ui.Do(Sub() commandLine.SetValue(FentaRix.My.MyProject.Application, Nothing))
        End Try
    End Sub

    <Fact>
    Public Sub AnAudioFileWithoutTagLibSupportPlaysUnderItsName()
        ' TagLib reads no .ac3 file, which the Player tab counts as audio.
        Dim song As String = MakeSong("d.wav", "Ann Artist", "Ac3 Song")
        ' Only the extension changes; the bytes are still the tagged WAV.
        File.Move(song, Path.ChangeExtension(song, ".ac3"))
        Open(Path.ChangeExtension(song, ".ac3"))
        Assert.True(Playing())
        ' With no tags read, the label shows the bare file name and the window keeps the short
        ' height.
        Assert.Equal("d.ac3", Ui.Get(Function() f.tagFilename.Text))
        Assert.Equal(195, Ui.Get(Function() f.Height))
    End Sub

    <Fact>
    Public Sub AnUnreadableFileSaysSoAndDoesNotPlay()
        Dim bad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mp3")
        ' 4001 zero bytes under an .mp3 name form a file the player cannot open.
        File.WriteAllBytes(bad, New Byte(4000) {})
        ' Stopping first means that the Playing() check at the end reflects only the bad file.
        Ui.Do(Sub() f.btnStop.PerformClick())
        ' Posted, because the error shows in a modal message box that CloseMessage then closes.
        Ui.Post(Sub() f.OpnFile(bad))
        Assert.Contains("Unable to open " & bad, CloseMessage("DaltaNo Open Player"))
        Assert.False(Playing())
    End Sub

    <Fact>
    Public Sub VolumeMuteSpeedAndSeekActOnThePlayer()
        Open(MakeSong("v.wav", "Ann Artist", "Volume Song", 30))
        Ui.Do(Sub() f.trackVolume.Value = 40)
        Assert.Equal(40, Ui.Get(Function() f.ctlPlayer.Volume))
        Ui.Do(Sub() f.btnMute2.PerformClick())
        Ui.Do(Sub() f.btnPlayFaster.PerformClick())
        ' One click on Faster sets the rate to 2.0, and one click on Slower brings it back to 1.0.
        Assert.Equal(2.0F, Ui.Get(Function() f.ctlPlayer.Rate))
        Ui.Do(Sub() f.btnPlaySlower.PerformClick())
        Assert.Equal(1.0F, Ui.Get(Function() f.ctlPlayer.Rate))
        Ui.Do(Sub()
                  f.sbProcess.Value = 500
                  ' Setting Value from code does not raise Scroll, so OnScroll is called through
                  ' reflection to run the window's seek handler.
                  GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.sbProcess, {EventArgs.Empty})
              End Sub)
        ' The position has to reach at least 15000 ms, half of the 30-second song.
        Assert.True(Ui.WaitUntil(Function() f.ctlPlayer.TimeGet >= 15000), Ui.Get(Function() f.ctlPlayer.TimeGet).ToString())
    End Sub

    <Fact>
    Public Sub FullscreenShowsTheVideoAndGivesItBack()
        Open(MakeSong("f.wav", "Ann Artist", "Full Song", 30))
        Ui.Do(Sub() f.btnFullscreen.PerformClick())
        Dim full = CType(WaitForWindow("Fullscreen - DaltaNo Open Player"), FentaRix.frmFscreen)
        ' Fullscreen moves the video picture box into its own window, and closing that window puts
        ' it back on panelBackground.
        Assert.Same(full, Ui.Get(Function() f.pbPlayer.Parent))
        CloseWindow(full)
        Assert.Same(f.panelBackground, Ui.Get(Function() f.pbPlayer.Parent))
    End Sub
End Class
