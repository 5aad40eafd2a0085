' Event handlers for the main player window. On load it moves settings forward after an upgrade,
' applies the saved theme, may start a background version check, and reacts to command-line
' switches. It then drops tabs the settings turn off, prepares the player control and the open
' dialog, and opens any file named on the command line. Later handlers share form state to drive
' playback and the display: PauseCheck with DurationTimer, the InfoTag tag data, the open dialog's
' FileName and TrackName. From that state they run the playback buttons, resize the window by
' media type, and feed the lyrics, video search and track-info views. Many handlers serve both a
' window button and the matching tray-icon menu item.
Imports System.Threading
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Reflection
Imports System.Configuration
Imports System.Xml.Serialization
Imports System.IO
Imports TagLib

Partial Public Class frmMain
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Declares the variables

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the settings migration is inside the Try. Finally clears CallSettingsUpgrade and
        ' saves whatever happens, so the upgrade is tried at most once even when Upgrade throws
        ' and the error dialog is shown.
        Try


            'Copys Settings for Version Upgrade
            If My.Settings.CallSettingsUpgrade = True Then
                ' Upgrade runs only while CallSettingsUpgrade is True, and the flag is cleared
                ' straight after, so later launches skip this block.
                My.Settings.Upgrade()
                My.Settings.CallSettingsUpgrade = False
                ' Stamping LastUpdate with SystemTD here delays the first automatic update check
                ' by a full UpdateInterval. The check below compares SystemTD against LastUpdate
                ' plus UpdateInterval.
                My.Settings.LastUpdate = SystemTD
                My.Settings.Save()
            End If


        Catch ex As Exception

            ' The dialog only informs the user; loading carries on with the theme and the rest of
            ' the setup after it closes.
            ExceptionHandling.HandledExceptionManager.ShowDialog("DaltaNo Open Player could not update it's settings file this is because you computer does not have the Microsoft .NET SP1 update", "When you update DaltaNo Open Player it will not retain it's settings", "Please visit http://microsoft.com/net to download and update to the latest version of Microsoft .NET", ex, MessageBoxButtons.OK, MessageBoxIcon.Error, ExceptionHandling.HandledExceptionManager.UserErrorDefaultButton.Default)

        Finally
            'Makes sure that the settings file is updated at version upgrade
            My.Settings.CallSettingsUpgrade = False
            My.Settings.Save()

        End Try

        'Set theme
        If My.Settings.Theme = "Default" Then
            ' A Theme value that matches none of these six names leaves the palette and cover-art
            ' image as the designer set them. Default and Graphite keep the current noCoverArt
            ' image; the other four switch it to the black variant and show it in tagArt at once.
            Me.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteSparkleBlue
            tabPlayer.BackColor = Color.Transparent
        ElseIf My.Settings.Theme = "IceBlue" Then
            Me.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteOffice2007Blue
            noCoverArt = My.Resources.Resources.resNocoverartblack
            tagArt.Image = noCoverArt
            tabPlayer.BackColor = Color.Transparent
        ElseIf My.Settings.Theme = "Graphite" Then
            Me.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteOffice2007Black
            tabPlayer.BackColor = Color.Transparent
        ElseIf My.Settings.Theme = "White" Then
            ' White and Purple use palettes held on this form rather than the toolkit's built-in
            ' ones.
            Me.KryptonManager.GlobalPalette = Me.ThemeWhite
            noCoverArt = My.Resources.Resources.resNocoverartblack
            tagArt.Image = noCoverArt
            tabPlayer.BackColor = Color.Transparent
        ElseIf My.Settings.Theme = "Purple" Then
            Me.KryptonManager.GlobalPalette = Me.ThemePurple
            noCoverArt = My.Resources.Resources.resNocoverartblack
            tagArt.Image = noCoverArt
            tabPlayer.BackColor = Color.Transparent
        ElseIf My.Settings.Theme = "Classic" Then
            Me.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteProfessionalSystem
            noCoverArt = My.Resources.Resources.resNocoverartblack
            tagArt.Image = noCoverArt
            tabPlayer.BackColor = Color.Transparent
        End If

        My.Settings.Save()

        Dim MyNextCheck As Long
        My.Settings.Reload()
        ' LastUpdate and UpdateInterval are added as plain numbers, so both must be in the same
        ' unit as SystemTD. For example, LastUpdate 100 with UpdateInterval 7 makes the check due
        ' once SystemTD reaches 107.
        MyNextCheck = My.Settings.LastUpdate + My.Settings.UpdateInterval


        'Checks for updates
        If My.Settings.AutoUpdate = True AndAlso MyNextCheck <= SystemTD AndAlso CheckConn.IsConnected() = True Then
            ' The random id gives each request a different URL, so the browser cannot answer it
            ' from its cache. The result is handled in wbAutoUpdate_Navigated once the page loads.
            wbAutoUpdate.Navigate("http://update.example/mediaapp/update/version/?id=" & RandomClass.Next(1000000, 999999999))
        End If

        My.Settings.Save()

        ' The taskbar-remote button is hidden and disabled on any computer whose name lacks "MM-".
        ' Elsewhere it toggles the tray icon.
        If My.Computer.Name.Contains("MM-") = False Then
            btnControlTaskbar.Visible = False
            btnControlTaskbar.Enabled = False
        End If

        'Enables the easter egg if started as /eac
        If My.Application.CommandLineArgs.Contains("/eac") = True Then
            niControl.Visible = False
            Me.ShowInTaskbar = False
            Me.WindowState = FormWindowState.Minimized
            Me.Enabled = False
            Me.Visible = False
            frmEAC.Show()
            Exit Sub

            'Enables the easter egg if started as /MMR
        ElseIf My.Application.CommandLineArgs.Contains("/mmr") = True Then
            niControl.Visible = False
            Me.ShowInTaskbar = False
            Me.WindowState = FormWindowState.Minimized
            Me.Enabled = False
            Me.Visible = False
            frmMywnMusicStreamer.Show()
            Exit Sub

        Else



            ' The ad browser is shown unless AdvertDisable is set.
            If My.Settings.AdvertDisable = False Then
                wbAds.Visible = True
            ElseIf My.Settings.AdvertDisable = True Then
                wbAds.Visible = False
            End If
            ' MediaRemote decides whether the tray icon shows. btnControlTaskbar_Click toggles and
            ' saves the same setting, so the choice survives a restart.
            If My.Settings.MediaRemote = False Then
                niControl.Visible = False
            ElseIf My.Settings.MediaRemote = True Then
                niControl.Visible = True
            End If
            tsVideoChoice.Visible = My.Settings.VideoChoice

            'Runs the Splash screen if /skipnetcheck is not passed
            If My.Application.CommandLineArgs.Contains("/skipnetcheck") = True Then
            ElseIf CheckConn.IsConnected() = False Then
                frmInternetload.ShowDialog()
                wbAds.Visible = False
            End If

            ' Tab pages are taken out of the tab control's collection. btnYTview_Click puts the
            ' YouTube tab back on demand; the other removed tabs stay gone until the next start.
            If My.Settings.Lyrics = False Then
                tabcMain.Controls.Remove(tabLyrics)
            End If
            If My.Settings.TabHome = False Then
                tabcMain.Controls.Remove(tabHome)
            End If
            If My.Settings.TabPodcasts = False Then
                tabcMain.Controls.Remove(tabPodcasts)
            End If
            If My.Settings.TabYouTube = False Then
                tabcMain.Controls.Remove(tabYouTube)
            End If
            imgStreamimg.Visible = False


            ' The player is initialized and given pbPlayer as its video surface before any file is
            ' opened further down.
            With ctlPlayer
                .Initialize()
                .VideoOutput = pbPlayer
            End With

            wbPodcasts.Navigate("http://media.example/podcasts")

            diaOpenFile.RestoreDirectory = True 'This setting remembers the last dir and opens it
            ' Each filter entry is a description|pattern pair, and one entry's patterns are
            ' separated by semicolons. The first entry, All Files, is the one selected when the
            ' dialog opens.
            diaOpenFile.Filter = "All Files|*.*|DaltaNo (*.daltano, *.ogoap, *.ogovp, *.ogop, *.ogoas)|*.daltano;*.ogoap;*.ogovp;*.ogop;*.ogoas|AVI (*.avi)|*.avi|MPEG (*.mpg, *.mpeg)|*.mpg;*.mpeg|mp3 (*.mp3)|*.mp3|MOV (*.mov)|*.mov|Flash video (*.flv)|*.flv|MPEG-4 Audio (*.m4a, *.m4b, *.m4p)|*.m4a;*.m4b;*.m4p|MPEG-4 (*.mp4)|*.mp4|NSV (*.nsv)|*.nsv|OGM (*.ogm)|*.ogm|Ogg (*.ogg)|*.ogg|PVA (*.pva)|*.pva|RealMedia (*.rm, *.ram, *.ra)|*.rm;*.ram;*.ra|WAV (*.wav)|*.wav|AAC (*.aac)|*.aac|AIFF (*.aiff)|*.aiff|ASF (*.asf)|*.asf|AU (*.au)|*.au|DTS (*.dts)|*.dts|Matroska (*.mkv, *.mka, *.mks)|*.mkv;*.mka;*.mks|Flac audio (.flac)|*.flac|DivX (.divx)|*.divx|WMV (.wmv)|*.wmv|WMA (*.wma)|*.wma|3gpp (*.3g, *.3gp, *.3gpp)|*.3g;*.3gp;*.3gpp|DV (*.dv)|*.dv|ac3/a52 (*.ac3, *.a52)|*.ac3;*.a52|XviD (*.xvid)|*.xvid|Misc. (*.pspmc, *.phonem, *.pvpvc, *.avlac)|*.pspmc;*.phonem;*.pvpvc;*.avlac"
            diaOpenFile.Title = "Open File - DaltaNo Open Player"
            diaOpenFile.FileName = ""

            'Disables AutoUpgradeEnabled
            Dim prop As PropertyInfo = GetType(OpenFileDialog).GetProperty("AutoUpgradeEnabled")
            If Not (prop Is Nothing) Then
                prop.SetValue(diaOpenFile, False, Nothing)
            End If

            diaOpenFile.RestoreDirectory = True 'This setting remembers the last dir and opens it

            'Reset variables
            MuteCheck = 0

            ' Reading the MyMusic special folder can throw when that folder is missing. The dialog
            ' then starts in My Documents instead.
            Try
                diaOpenFile.InitialDirectory = FileIO.SpecialDirectories.MyMusic
            Catch ex As Exception
                diaOpenFile.InitialDirectory = FileIO.SpecialDirectories.MyDocuments
            End Try


            'Easter egg
            If My.Application.CommandLineArgs.Contains("easteregg.play") Then
                OpnFile("http://streaming.example/yourepitiful.mp3")
                tagFilename.Text = "You found a Easter egg :-)"
            ElseIf My.Application.CommandLineArgs.Count = 0 Then
            Else
                OpnFile(My.Application.CommandLineArgs(0))
            End If

        End If
    End Sub

    Private Sub wbAutoUpdate_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles wbAutoUpdate.Navigated


        ' Versions are compared part by part; a page that holds no version shows no dialog.
        ' LastUpdate is stamped whether or not the dialog is shown, so the next check waits a full
        ' UpdateInterval.
        Dim RemoteVersion As Version = Nothing
        ' aUpdate is the running version string. Part-by-part comparison means a running "1.9"
        ' against page text "1.10" counts as older, because 9 < 10, where a plain string compare
        ' would say otherwise.
        If Version.TryParse(wbAutoUpdate.DocumentText.Trim, RemoteVersion) AndAlso New Version(aUpdate) < RemoteVersion Then
            frmRalveDor.ShowDialog()
        End If
        'Writes the LastUpdate setting
        My.Settings.LastUpdate = SystemTD
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Serves both the window's Exit button and the tray menu's Exit item.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click, niExit.Click
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click, niAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, niOpen.Click, btnOpenMenu.Click
        ' Cover art goes back to the placeholder before the dialog opens, even if it is then
        ' cancelled. Any result other than Cancel opens the chosen file.
        tagArt.Image = noCoverArt
        If diaOpenFile.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            OpnFile(diaOpenFile.FileName)
        Else
        End If
    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click, niPause.Click, btnTSPause.Click
        ' PauseCheck mirrors the paused state. ctlPlayer.Pause is called in both branches, so it
        ' works as a toggle. DurationTimer is stopped while paused and started again on resume.
        If PauseCheck = False Then
            ctlPlayer.Pause()
            DurationTimer.Enabled = False
            PauseCheck = True
        ElseIf PauseCheck = True Then
            ctlPlayer.Pause()
            DurationTimer.Enabled = True
            PauseCheck = False
        End If
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click, niPlay.Click, btnTSplay.Click
        ' Playing from a paused state also restarts DurationTimer and clears PauseCheck. Otherwise
        ' Play is called without touching the timer or the flag.
        If PauseCheck = True Then
            ctlPlayer.Play()
            DurationTimer.Enabled = True
            PauseCheck = False
        Else
            ctlPlayer.Play()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click, niStop.Click, btnTSStop.Click
        StopEvent()
    End Sub

    Private Sub btnFullscreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullscreen.Click, niFulls.Click, btnTSFullscreen.Click
        ' Fullscreen is offered only while something plays. frmFscreen is shown before the player
        ' is toggled, and any exception is swallowed, so a failed toggle leaves the window as it
        ' was.
        If ctlPlayer.IsPlaying = True Then
            Try
                frmFscreen.Show()
                ctlPlayer.ToggleFullscreen()
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute2.Click
        ctlPlayer.VolumeMute()
    End Sub

    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time this window is activated frmFscreen is closed, so coming back to the main
        ' window removes the fullscreen helper form.
        frmFscreen.Close()

    End Sub

    Private Sub tabPodcasts_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPodcasts.Enter

        ' 617×526 is the tall layout used for web tabs and video. 617×195 is the compact layout
        ' that tabPlayer_Enter uses for audio.
        Me.Size = New System.Drawing.Size(617, 526)
    End Sub

    Private Sub tabPlayer_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabPlayer.Enter
        ' Layout is only worked out while something plays; otherwise the window drops to the
        ' compact size. It is chosen by the extension of diaOpenFile.FileName first, then by
        ' substrings of TrackName for the player's own formats.
        If ctlPlayer.IsPlaying = True Then

            Dim CaFilename As String
            ' OpnFile leaves the file it opened, also one from the command line, in the open
            ' dialog; that file decides the layout.
            CaFilename = diaOpenFile.FileName.ToLower

            ' EndsWith is tested without a dot, so a name ending in "xmp3" also counts as audio.
            ' Any extension not listed here falls through to the TrackName tests.
            Dim isaudio As Boolean = CaFilename.EndsWith("mp3") OrElse CaFilename.EndsWith("wma") OrElse CaFilename.EndsWith("m4a") OrElse CaFilename.EndsWith("m4b") OrElse CaFilename.EndsWith("m4p") OrElse CaFilename.EndsWith("wav") OrElse CaFilename.EndsWith("ogg") OrElse CaFilename.EndsWith("aac") OrElse CaFilename.EndsWith("aiff") OrElse CaFilename.EndsWith("mka") OrElse CaFilename.EndsWith("flac") OrElse CaFilename.EndsWith("ac3")
            ' Only .avi counts as tagged video. Other video types reach the last Else and just get
            ' the tall layout.
            Dim isvideo As Boolean = CaFilename.EndsWith("avi")
            If isaudio = True Then
                Me.Size = New System.Drawing.Size(617, 195)
                ' TagLib reads no tags from some of these, such as .ac3; OpnFile has shown the file's name.
                If InfoTag Is Nothing Then Exit Sub
                tagFilename.Text = InfoTag.Tag.FirstPerformer & " - " & InfoTag.Tag.Title
                Me.SetMusicInfo(InfoTag.Tag.Title, InfoTag.Tag.FirstPerformer, InfoTag.Tag.FirstPerformer & " - " & InfoTag.Tag.Title)
                Dim pic As IPicture
                ' Only the first front-cover picture is used. If there is none, tagArt keeps the
                ' image it already had, which btnOpen_Click reset to the placeholder.
                For Each pic In InfoTag.Tag.Pictures
                    If pic.Type = PictureType.FrontCover Then
                        tagArt.Enabled = True
                        tagArt.Visible = True
                        ' The streams are not closed here, because a Bitmap needs its source stream
                        ' to stay open for as long as the Bitmap is in use, so each Bitmap gets its own.
                        tagArt.Image = New System.Drawing.Bitmap(New MemoryStream(pic.Data.Data))
                        niCoverart.Image = New System.Drawing.Bitmap(New MemoryStream(pic.Data.Data))
                        Exit For
                    End If
                Next pic
            ElseIf isvideo = True Then
                Me.Size = New System.Drawing.Size(617, 526)
                tagFilename.Text = InfoTag.Tag.FirstPerformer & " - " & InfoTag.Tag.Title
                Me.SetMusicInfo(InfoTag.Tag.Title, InfoTag.Tag.FirstPerformer, InfoTag.Tag.FirstPerformer & " - " & InfoTag.Tag.Title)
                Dim pic As IPicture
                For Each pic In InfoTag.Tag.Pictures
                    If pic.Type = PictureType.FrontCover Then
                        tagArt.Enabled = True
                        tagArt.Visible = True
                        tagArt.Image = New System.Drawing.Bitmap(New MemoryStream(pic.Data.Data))
                        niCoverart.Image = New System.Drawing.Bitmap(New MemoryStream(pic.Data.Data))
                        Exit For
                    End If
                Next pic
            ElseIf TrackName.Contains(".ogopas") Then
                ctlPlayer.Stop()
                imgStreamimg.Enabled = False
                imgStreamimg.Visible = False
                ctlPlayer.PlaylistClear()
                tagFilename.Text = ""
                imgBolt.Visible = False
                Me.Size = New System.Drawing.Size(617, 195)
                wbAds.Navigate(Adcode)
                Me.SetMusicInfo("", "", "", , , False)
                tagArt.Image = noCoverArt
                Windows.Forms.MessageBox.Show("File Type not supported in DaltaNo Open Player", "File Type Error", Windows.Forms.MessageBoxButtons.OK)
            ElseIf TrackName.Contains(".ogoap") Then
                Me.Size = New System.Drawing.Size(617, 195)
                imgBolt.Visible = True
                tagFilename.Text = "Protected Content - " & TrackName
            ElseIf TrackName.Contains(".ogovp") Then
                Me.Size = New System.Drawing.Size(617, 526)
                imgBolt.Visible = True
                tagFilename.Text = "Protected Content - " & TrackName
            ElseIf TrackName.Contains(".ogop") Then
                Me.Size = New System.Drawing.Size(617, 526)
                imgBolt.Visible = True
                tagFilename.Text = "Protected Content - " & TrackName
            ElseIf TrackName.Contains(".ogoas") Then
                ' Streaming formats show the stream image. If no connection is found, playback is
                ' paused, the label says so, and the stream image is disabled but stays visible.
                Me.Size = New System.Drawing.Size(617, 195)
                imgStreamimg.Enabled = True
                imgStreamimg.Visible = True
                tagFilename.Text = "Streaming Content - " & TrackName

                If CheckConn.IsConnected() = False Then
                    ctlPlayer.Pause()
                    tagFilename.Text = "Streaming Content - No internet connection detected"
                    imgStreamimg.Enabled = False
                End If

            ElseIf TrackName.Contains(".ogovs") Then
                Me.Size = New System.Drawing.Size(617, 526)
                imgStreamimg.Enabled = True
                imgStreamimg.Visible = True
                tagFilename.Text = "Streaming Content - " & TrackName

                If CheckConn.IsConnected() = False Then
                    ctlPlayer.Pause()
                    tagFilename.Text = "Streaming Content - No internet connection detected"
                    imgStreamimg.Enabled = False
                End If

            Else
                Me.Size = New System.Drawing.Size(617, 526)

            End If
        Else
            Me.Size = New System.Drawing.Size(617, 195)
        End If
    End Sub

    Private Sub btnUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdates.Click, niUpdate.Click

        Try
            ' The player closes right after the updater process starts. If Start throws, the
            ' player stays open and the catch block explains why.
            Dim RalveDorr As New System.Diagnostics.Process

            ' The updater lies in the updater folder beside the running player.
            RalveDorr.StartInfo.WorkingDirectory = IO.Path.Combine(Application.StartupPath, "updater")
            RalveDorr.StartInfo.FileName = IO.Path.Combine(RalveDorr.StartInfo.WorkingDirectory, "RalveDorr.exe")
            RalveDorr.Start()
            Me.Close()
        Catch ex As Exception

            Dim ErrMain As String
            ' On Vista or later the message blames a declined UAC prompt; on older systems it
            ' blames a missing updater.
            If VistaControls.OsSupport.IsVistaOrBetter = True Then
                ErrMain = "UAC may have disalowed the RalveDor Utility from opening"
            Else
                ErrMain = "Unable to locate RalveDor"
            End If

            Dim ErrInts As String
            If VistaControls.OsSupport.IsVistaOrBetter = True Then
                ErrInts = "Please accept the UAC promt to launch RalveDor." & vbNewLine & "If no UAC promt was shown or you accpeted the UAC promt then please reinstall DaltaNo Open Player to restore the RalveDor Utility"
            Else
                ErrInts = "Please reinstall DaltaNo Open Player to restore the RalveDor Utility"
            End If

            ' EmailError follows the ErrorReporting setting just before the dialog is shown.
            If My.Settings.ErrorReporting = True Then
                ExceptionHandling.HandledExceptionManager.EmailError = True
            ElseIf My.Settings.ErrorReporting = False Then
                ExceptionHandling.HandledExceptionManager.EmailError = False
            End If

            ExceptionHandling.HandledExceptionManager.ShowDialog(ErrMain, "You will not be able to update DaltaNo Open Player", ErrInts, ex, MessageBoxButtons.OK, MessageBoxIcon.Error, ExceptionHandling.HandledExceptionManager.UserErrorDefaultButton.Default)


        End Try
    End Sub

    Private Sub btnInternetCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternetCheck.Click, niInternetCheck.Click
        frmNetCheck.ShowDialog()
    End Sub

    Private Sub btnInternetOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternetOptions.Click

        Try
            Dim CplOpn As New System.Diagnostics.Process
            ' inetcpl.cpl has no executable of its own; Process.Start hands it to the shell, which
            ' opens the Internet Options control panel.
            CplOpn.StartInfo.FileName = "inetcpl.cpl"
            CplOpn.Start()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show("Unable to open Internet Options", "An error has occurred", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnKeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyboard.Click
        frmKeyboard.Show()
    End Sub

    Private Sub btnLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunch.Click
        ' The dialog hosts a ctlActivation control; this handler does not read the dialog's
        ' result.
        With New LukeSw.Windows.Forms.VDialog
            .MainInstruction = "DaltaNo Media Web Services"
            .Owner = Me
            .WindowTitle = "Media Activation"
            .Buttons = New LukeSw.Windows.Forms.VDialogButton() {New LukeSw.Windows.Forms.VDialogButton(LukeSw.Windows.Forms.VDialogResult.OK), New LukeSw.Windows.Forms.VDialogButton(LukeSw.Windows.Forms.VDialogResult.Cancel)}
            .MainIcon = LukeSw.Windows.Forms.VDialogIcon.Shield
            .DefaultButton = LukeSw.Windows.Forms.VDialogDefaultButton.Button1
            .Content = "Please enter for Media code provided by you Content Provider"
            .LockSystem = True
            .CustomControl = New ctlActivation
            .Show()
        End With
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmOptions.ShowDialog()
    End Sub

    Private Sub btnAddon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddon.Click
        ' The Add-ons tab is selected on the shared frmOptions instance before it is shown
        ' modally, so the dialog opens on that tab.
        frmOptions.tabcOptions.SelectedTab = frmOptions.tabAddons
        frmOptions.ShowDialog()
    End Sub

    Private Sub btnEAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEAC.Click, niEAC.Click
        frmEAC.Show()
    End Sub

    Private Sub btnMywnplayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMywnplayer.Click
        frmMywnMusicStreamer.Show()
    End Sub

    Private Sub btnControlTaskbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlTaskbar.Click
        ' Toggles the tray icon and saves the new state as MediaRemote, so Main_Load restores it
        ' on the next start.
        niControl.Visible = Not niControl.Visible
        My.Settings.MediaRemote = niControl.Visible
        My.Settings.Save()
    End Sub

    Private Sub btnFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeedback.Click, niFeedBack.Click
        Try
            ' The mailto link opens the default mail program. If no program handles mailto, Start
            ' throws and the message is shown.
            System.Diagnostics.Process.Start("mailto:support+fentarix@vendor.example?subject=DaltaNo Open Player Feedback")
        Catch ex As Exception
            Windows.Forms.MessageBox.Show("Unable to open your e-mail program", "An error has occurred", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Times a download of the speed test file and shows the speed in KB/s.
    ''' </summary>
    Private Sub btnInternetSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternetSpeed.Click, niInternetSpeed.Click
        Try
            Dim WC As New Net.WebClient
            ' Setting Proxy to Nothing makes the download go direct rather than through any system
            ' proxy.
            WC.Proxy = Nothing
            ' The stopwatch starts before DownloadData, so connection setup is timed too. The
            ' download blocks the window until it finishes.
            Dim watch As Stopwatch = Stopwatch.StartNew()
            Dim data() As Byte = WC.DownloadData(My.Settings.SpeedTestUrl & "?id=" & RandomClass.Next(1000000, 999999999))
            ' Math.Max keeps the divisor at 1 ms or more, so a very fast reply cannot divide by
            ' zero. For example, 512000 bytes in 2 s gives 512000/1024 = 500 KB, then 500/2 =
            ' 250.0 KB/s.
            Dim speed As Double = data.Length / 1024 / Math.Max(watch.Elapsed.TotalSeconds, 0.001)
            Windows.Forms.MessageBox.Show("Download speed: " & speed.ToString("0.0") & " KB/s", "Internet Speed", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception
            Windows.Forms.MessageBox.Show("The speed test server did not answer", "Internet Speed", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnYTview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYTview.Click
        ' Adds the YouTube tab back if Main_Load removed it, then switches to it.
        If Not tabcMain.Controls.Contains(tabYouTube) Then
            tabcMain.Controls.Add(tabYouTube)
        End If
        tabcMain.SelectedTab = tabYouTube
    End Sub

    Private Sub tabYouTube_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabYouTube.Enter
        Me.Size = New System.Drawing.Size(617, 526)
    End Sub

    Private Sub tabYouTube_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabYouTube.Leave
        ' A blank page stops a video that is playing.
        wbYouTube.Navigate("about:blank")
    End Sub

    Private Sub tabLyrics_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabLyrics.Enter, btnLyricsRefresh.Click
        If InfoTag Is Nothing Then Exit Sub
        ' LyricsUrl is a format string with {0} for the performer and {1} for the title. Appending
        ' "" turns a missing value into an empty string, because EscapeDataString throws on
        ' Nothing. For example, the performer "AC/DC" becomes "AC%2FDC". The refresh button runs
        ' the same lookup.
        wbLyrics.Navigate(String.Format(My.Settings.LyricsUrl, Uri.EscapeDataString(InfoTag.Tag.FirstPerformer & ""), Uri.EscapeDataString(InfoTag.Tag.Title & "")))
    End Sub

    Private Sub tsVideoChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsVideoChoice.Click
        ' Runs only when VideoChoice is on and a tag has been read. {0} in VideoSearchUrl takes
        ' VideoPro and {1} takes the performer and title, joined by a space. The YouTube tab is
        ' then shown through btnYTview_Click.
        If My.Settings.VideoChoice = True AndAlso InfoTag IsNot Nothing Then
            wbYouTube.Navigate(String.Format(My.Settings.VideoSearchUrl, Uri.EscapeDataString(My.Settings.VideoPro), Uri.EscapeDataString(InfoTag.Tag.FirstPerformer & " " & InfoTag.Tag.Title)))
            btnYTview_Click(sender, e)
        End If
    End Sub

    Private Sub niControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles niControl.DoubleClick
        ' Showing, restoring and activating, in that order, brings back a window that was hidden
        ' or minimized.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub niCoverart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niCoverart.Click
        ' Reuses the tray restore, then switches to the player tab; tabPlayer_Enter runs if that
        ' tab was not already active.
        niControl_DoubleClick(sender, e)
        tabcMain.SelectedTab = tabPlayer
    End Sub

    Private Sub niHelpRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niHelpRemote.Click
        ' The timeout is given in milliseconds, 10000 here; Windows may shorten or lengthen how
        ' long the balloon stays.
        niControl.ShowBalloonTip(10000, "Taskbar Remote", "Right-click this icon to play, pause, stop or open media, go fullscreen or bring up the Enhanced Audio Control. Double-click it to show the player.", ToolTipIcon.Info)
    End Sub

    Private Sub tagArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tagArt.Click
        ' Each click opens a new window, owned by this one and not modal, that sizes itself to the
        ' picture. The PictureBox is given tagArt's own Image object.
        Dim art As New Form With {.Text = "Cover Art - DaltaNo Open Player", .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .StartPosition = FormStartPosition.CenterParent}
        art.Controls.Add(New PictureBox With {.Image = tagArt.Image, .SizeMode = PictureBoxSizeMode.AutoSize})
        art.Show(Me)
    End Sub

    Private Sub tagFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tagFilename.Click
        If InfoTag Is Nothing Then Exit Sub
        With InfoTag.Tag
            ' Duration is shown as minutes and seconds with padded seconds, so 3 minutes 5 seconds
            ' reads "3:05". Year shows 0 when the tag holds none.
            Windows.Forms.MessageBox.Show("Title: " & .Title & vbNewLine & "Performer: " & .FirstPerformer & vbNewLine & "Album: " & .Album & vbNewLine & "Year: " & .Year & vbNewLine & "Length: " & InfoTag.Properties.Duration.ToString("m\:ss"), "Track Information", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End With
    End Sub

End Class
