' Lets the user change the application's options. Load copies each value saved in My.Settings into
' a checkbox, button pair or list. Each control's handler then writes the new value back, calls
' My.Settings.Save at once and often changes frmMain directly: its tabs, niControl, wbAds,
' tsVideoChoice or the theme palette. When a saved value differs from a control's designer
' default, setting that control during load raises its handler, which saves again and re-applies
' the effect. Load starts one background scan per form instance that fills lbAddons and
' diNameArray in step; the test and run buttons then index diNameArray by the list's selected
' position. Last.fm access goes through LastFmLib: load installs the auth data built from the
' fields below, and the grant button adds a session to it.
Imports LastFmLib.API20
Imports LastFmLib

Public Class frmOptions

    ''' <summary>
    ''' LastFmLib's MD5Hash wraps the key and the secret, and the two are combined into the AuthData
    ''' that load installs as Settings20.AuthData; the grant handler later reads its Token and sets
    ''' its Session.
    ''' </summary>
    Dim key As New LastFmLib.General.MD5Hash("YOUR_LASTFM_API_KEY", True, Nothing)
    Dim secret As New LastFmLib.General.MD5Hash("YOUR_LASTFM_API_SECRET", True, Nothing)
    Dim myAuth As New LastFmLib.API20.Types.AuthData(key, secret, Nothing)

    Dim sm As New Scrobbler.ScrobblerManager()
    ''' <summary>
    ''' Add-on folder names, stored at the same index as each folder's display text in lbAddons.
    ''' AddonLookup fills it on the worker thread, and btnTestAddon and btnRunAddon read it using
    ''' lbAddons.SelectedIndex.
    ''' </summary>
    Dim diNameArray() As String
    ''' <summary>
    ''' Next free slot in diNameArray, advanced once per add-on read. FmLoad lets AddonLookup run
    ''' only once per form instance, so the scan starts at slot zero.
    ''' </summary>
    Dim id As Integer = 0
    ''' <summary>
    ''' Display text read from the current add-on's addon.name file, held here until the invoked
    ''' delegate adds it to lbAddons.
    ''' </summary>
    Dim addonInfo As String

    ''' <summary>
    ''' Set once the scan thread has started, so another Load on this instance does not start a
    ''' second scan and add duplicate list entries.
    ''' </summary>
    Dim FmLoad As Boolean = False

    ''' <summary>
    ''' The auth data is installed before anything else, so any Last.fm request made from this form,
    ''' such as the grant handler's session request, finds it in place.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Initialize the session for using the API
        Settings20.AuthData = myAuth

        ' Reload drops unsaved in-memory values and reads the stored ones again, so the controls
        ' below show what was last saved.
        My.Settings.Reload()

        'Settings Cases for Windows Live Messenger
        If My.Settings.WLMi = True Then cbILTL.Checked = True Else If My.Settings.WLMi = False Then cbILTL.Checked = False


        'Settings Cases for Taskbar Remote
        If My.Settings.MediaRemote = True Then cbSMR.Checked = True Else If My.Settings.MediaRemote = False Then cbSMR.Checked = False
        If cbSMR.Checked Then My.Settings.MediaRemote = True Else If cbSMR.Checked = False Then My.Settings.MediaRemote = False

        'Settings Cases for Advertisement
        If Not My.Settings.AdvertDisable Then
            ' AdvertDisable False means ads are shown, so only the disable button is enabled. Load
            ' and both ad buttons keep exactly one button of the pair enabled.
            btnAdEnable.Enabled = False
            btnAdDisable.Enabled = True
        ElseIf My.Settings.AdvertDisable Then
            btnAdEnable.Enabled = True
            btnAdDisable.Enabled = False
        End If

        'Settings Cases for Enhanced Audio Control - Stick to Player 
        If My.Settings.EACStick = True Then cbSticktoPlayer.Checked = True Else If My.Settings.EACStick = False Then cbSticktoPlayer.Checked = False

        'Settings Cases for Enhanced Audio Control - Always on Top
        If My.Settings.EacOnTop = True Then cbEAConTop.Checked = True Else If My.Settings.EacOnTop = False Then cbEAConTop.Checked = False

        'Settings Cases for Media information in Taskbar Info
        If My.Settings.MediaInfo = True Then cbMediaInfo.Checked = True Else If My.Settings.MediaInfo = False Then cbMediaInfo.Checked = False

        'Settings Cases for Enable/Disable VideoChoice
        If My.Settings.VideoChoice Then cbVideoChoice.Checked = True Else If Not My.Settings.VideoChoice Then cbVideoChoice.Checked = False

        'Settings Cases for Enable/Disable Lyrics
        If My.Settings.Lyrics Then cbLyrics.Checked = True Else If Not My.Settings.Lyrics Then cbLyrics.Checked = False

        'Settings Cases for Enable/Disable Show Tabs
        ' This is for Home, Podcasts, Youtube
        'setting up boolean for Tab Home
        If My.Settings.TabHome Then cbHome.Checked = True Else If Not My.Settings.TabHome Then cbHome.Checked = False
        If My.Settings.TabPodcasts Then cbPodcasts.Checked = True Else If Not My.Settings.TabPodcasts Then cbPodcasts.Checked = False
        If My.Settings.TabYouTube Then cbYouTube.Checked = True Else If Not My.Settings.TabYouTube Then cbYouTube.Checked = False

        'User Settings Settings setup for Video Choice Providers
        Dim searchString As String = My.Settings.VideoPro 'Setup search from user.config file
        ' FindString returns the index of the first item that begins with the saved text, ignoring
        ' case, or -1 when none does. In that case the message is shown and the selection is left
        ' alone.
        Dim foundAtIndex As Integer = cbVideoPro.FindString(searchString)
        If foundAtIndex = -1 Then
            MessageBox.Show("Item is not a available Video Provider")
        Else
            ' Selecting raises cbVideoPro_SelectedIndexChanged, which stores the full item text
            ' and saves. A stored prefix that matched an item is therefore replaced by that item's
            ' whole name.
            cbVideoPro.SetSelected(foundAtIndex, True)
        End If

        'User Settings Settings setup for Themes
        Dim Themesearch As String = My.Settings.Theme 'Setup search from user.config file
        Dim foundatindex2 As Integer = cbTheme.FindString(Themesearch)
        If foundatindex2 = -1 Then
            MessageBox.Show("Theme is not a available")
        Else
            ' When this changes the index, cbTheme_SelectedIndexChanged runs and applies the
            ' matching palette to frmMain, so opening the dialog can re-apply the saved theme.
            cbTheme.SelectedIndex = foundatindex2
        End If


        ' The add-on folders are read on a separate thread so the file reads do not hold up the
        ' dialog; FmLoad limits this to one run per instance.
        If FmLoad = False Then
            'Setting up threading for addon lookup!
            Dim t As New Threading.Thread(AddressOf AddonLookup)
            t.Start()
            FmLoad = True
        End If

        If My.Settings.ErrorReporting = True Then cbSendErrorReport.Checked = True Else If My.Settings.ErrorReporting = False Then cbSendErrorReport.Checked = False

        If My.Settings.FullscreenClose = True Then cbFullscreenClose.Checked = True Else If My.Settings.FullscreenClose = False Then cbFullscreenClose.Checked = False

        ' The status label's text and colour are set here as well as the checkbox, because
        ' cbAutoUpdate_CheckedChanged updates them only when Checked actually changes.
        If My.Settings.AutoUpdate = False Then cbAutoUpdate.Checked = False : txtStatus.Text = "Disabled" : txtStatus.ForeColor = Color.Red Else If My.Settings.AutoUpdate = True Then cbAutoUpdate.Checked = True : txtStatus.Text = "Enabled" : txtStatus.ForeColor = Color.Green

    End Sub

    ''' <summary>
    ''' Checking only stores WLMi. Unchecking first sends empty values to frmMain.SetMusicInfo with
    ''' False as the last argument, then clears and saves the setting.
    ''' </summary>
    Private Sub cbILTL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbILTL.CheckedChanged
        If cbILTL.Checked = True Then
            My.Settings.WLMi = True
            My.Settings.Save()
        ElseIf cbILTL.Checked = False Then
            frmMain.SetMusicInfo("", "", "", Nothing, "{1} - {0}", False) 'Sends empty values to reset
            My.Settings.WLMi = False
            My.Settings.Save()
        End If


    End Sub

    ''' <summary>
    ''' Besides persisting MediaRemote for the next start, frmMain.niControl is shown or hidden at
    ''' once.
    ''' </summary>
    Private Sub cbSMR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSMR.CheckedChanged
        If cbSMR.Checked = True Then
            frmMain.niControl.Visible = True
            My.Settings.MediaRemote = True
            My.Settings.Save()
        ElseIf cbSMR.Checked = False Then
            frmMain.niControl.Visible = False
            My.Settings.MediaRemote = False
            My.Settings.Save()
        End If
    End Sub


    Private Sub cbEAConTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEAConTop.CheckedChanged
        If cbEAConTop.Checked = True Then
            My.Settings.EacOnTop = True
            My.Settings.Save()
        ElseIf cbEAConTop.Checked = False Then
            My.Settings.EacOnTop = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Both branches end in the same state: AdvertDisable False, enable button off, disable button
    ''' on, frmMain.wbAds visible and the settings saved.
    ''' </summary>
    Private Sub btnAdEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdEnable.Click
        If Not My.Settings.AdvertDisable Then
            My.Settings.AdvertDisable = False
            btnAdEnable.Enabled = False
            btnAdDisable.Enabled = True
            frmMain.wbAds.Visible = True
            My.Settings.Save()
        ElseIf My.Settings.AdvertDisable Then
            My.Settings.AdvertDisable = False
            btnAdDisable.Enabled = True
            btnAdEnable.Enabled = False
            frmMain.wbAds.Visible = True
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Both branches end in the same state: AdvertDisable True, disable button off, enable button
    ''' on, frmMain.wbAds hidden and the settings saved.
    ''' </summary>
    Private Sub btnAdDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdDisable.Click
        If My.Settings.AdvertDisable Then
            My.Settings.AdvertDisable = True
            btnAdEnable.Enabled = True
            btnAdDisable.Enabled = False
            frmMain.wbAds.Visible = False
            My.Settings.Save()
        ElseIf Not My.Settings.AdvertDisable Then
            My.Settings.AdvertDisable = True
            btnAdDisable.Enabled = False
            btnAdEnable.Enabled = True
            frmMain.wbAds.Visible = False
            My.Settings.Save()
        End If

    End Sub

    Private Sub cbSticktoPlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSticktoPlayer.CheckedChanged
        If cbSticktoPlayer.Checked = True Then
            My.Settings.EACStick = True
            My.Settings.Save()
        ElseIf cbSticktoPlayer.Checked = False Then
            My.Settings.EACStick = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub cbMediaInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMediaInfo.CheckedChanged
        If cbMediaInfo.Checked = True Then
            My.Settings.MediaInfo = True
            My.Settings.Save()
        ElseIf cbMediaInfo.Checked = False Then
            My.Settings.MediaInfo = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Shows LastFmLib's permission dialog. On OK it asks for a session using the token held in
    ''' Settings20.AuthData.
    ''' </summary>
    Private Sub btnLastfmGrant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastfmGrant.Click
        'Start the Dialog for Granting permission
        Dim dlg As New LastFmLib.PermissionGrantingDialog(Nothing, True)
        Dim dr As DialogResult = dlg.ShowDialog()

        'Processing result
        If dr = DialogResult.OK Then
            MsgBox("You successfully granted access! Now do an auth.getSession to get a session key")

            'Initialize auth.getSesson request with auth.getToken
            Dim sessionRequest As New Auth.AuthGetSession(Settings20.AuthData.Token, True)
            ' In synchronous mode, Start returns only after the request has finished, so Succeeded
            ' and Result can be read on the following lines.
            sessionRequest.RequestMode = modEnums.RequestMode.Synchrone
            sessionRequest.Start()

            'If request succeeded, save the Session key
            If sessionRequest.Succeeded Then
                ' On success the session goes into the library's auth data for later calls, and
                ' its key is also kept in LastFMSessionKey. A failed request changes neither and
                ' shows no message.
                Settings20.AuthData.Session = sessionRequest.Result
                My.Settings.LastFMSessionKey = CStr(sessionRequest.Result.SessionKey)
                My.Settings.Save()
            End If
        Else
            MsgBox("Access declined.")
        End If


        'save session and load session information
        Dim strSettingsFolder As String = _
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) _
            & "\" & My.Application.Info.CompanyName & "\" & _
            My.Application.Info.AssemblyName
        ' This runs on every outcome, including a declined grant. The session manager is written
        ' to lastfm.config in the per-user application data folder, built from the company and
        ' assembly names, and then read back from that same file.
        Settings20.SessionManager.Save(strSettingsFolder & "\lastfm.config")
        Settings20.SessionManager.Load(strSettingsFolder & "\lastfm.config")

    End Sub

    ''' <summary>
    ''' Handles both Click and DoubleClick and opens the Last.fm site through the shell's default
    ''' handler.
    ''' </summary>
    Private Sub imgLastfmLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgLastfmLogo.DoubleClick, imgLastfmLogo.Click
        Process.Start("http://last.fm")
    End Sub

    ''' <summary>
    ''' Besides persisting VideoChoice, frmMain.tsVideoChoice is shown or hidden at once.
    ''' </summary>
    Private Sub cbVideoChoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideoChoice.CheckedChanged
        If cbVideoChoice.Checked = True Then
            My.Settings.VideoChoice = True
            My.Settings.Save()
            frmMain.tsVideoChoice.Visible = True

        ElseIf cbVideoChoice.Checked = False Then
            My.Settings.VideoChoice = False
            My.Settings.Save()
            frmMain.tsVideoChoice.Visible = False

        End If
    End Sub

    Private Sub cbVideoPro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideoPro.SelectedIndexChanged
        ' Stores the whole item text, which load later finds again with FindString.
        My.Settings.VideoPro = cbVideoPro.SelectedItem.ToString
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' A tab is hidden by removing its page from frmMain.tabcMain's controls and shown again by
    ''' adding it back. The Contains check stops the same page being added twice, and a page added
    ''' back goes after the tabs already present.
    ''' </summary>
    Private Sub cbLyrics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLyrics.CheckedChanged
        If cbLyrics.Checked = True Then
            'Settings.VB to re-show on restart
            My.Settings.Lyrics = True
            My.Settings.Save()
            'code to re-add on opening 
            If Not frmMain.tabcMain.Controls.Contains(frmMain.tabLyrics) Then
                frmMain.tabcMain.Controls.Add(frmMain.tabLyrics)
            End If
        ElseIf cbLyrics.Checked = False Then
            'Setings.VB to save state
            My.Settings.Lyrics = False
            My.Settings.Save()
            'code to hide lyrics.
            frmMain.tabcMain.Controls.Remove(frmMain.tabLyrics)
        End If

    End Sub

    ''' <summary>
    ''' Same add and remove pattern as the lyrics tab, applied to frmMain.tabHome and TabHome.
    ''' </summary>
    Private Sub cbHome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHome.CheckedChanged
        If cbHome.Checked = True Then
            'Settings.VB to re-show on restart
            My.Settings.TabHome = True
            My.Settings.Save()
            'code to re-add on opening 
            If Not frmMain.tabcMain.Controls.Contains(frmMain.tabHome) Then
                frmMain.tabcMain.Controls.Add(frmMain.tabHome)
            End If
        ElseIf cbHome.Checked = False Then
            'Setings.VB to save state
            My.Settings.TabHome = False
            My.Settings.Save()
            'code to hide the home tab.
            frmMain.tabcMain.Controls.Remove(frmMain.tabHome)
        End If
    End Sub

    ''' <summary>
    ''' Same add and remove pattern as the lyrics tab, applied to frmMain.tabYouTube and TabYouTube.
    ''' </summary>
    Private Sub cbYouTube_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbYouTube.CheckedChanged
        If cbYouTube.Checked = True Then
            'Settings.VB to re-show on restart
            My.Settings.TabYouTube = True
            My.Settings.Save()
            'code to re-add on opening 
            If Not frmMain.tabcMain.Controls.Contains(frmMain.tabYouTube) Then
                frmMain.tabcMain.Controls.Add(frmMain.tabYouTube)
            End If
        ElseIf cbYouTube.Checked = False Then
            'Setings.VB to save state
            My.Settings.TabYouTube = False
            My.Settings.Save()
            'code to hide the YouTube tab.
            frmMain.tabcMain.Controls.Remove(frmMain.tabYouTube)
        End If
    End Sub

    ''' <summary>
    ''' Same add and remove pattern as the lyrics tab, applied to frmMain.tabPodcasts and
    ''' TabPodcasts.
    ''' </summary>
    Private Sub cbPodcasts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPodcasts.CheckedChanged
        If cbPodcasts.Checked = True Then
            'Settings.VB to re-show on restart
            My.Settings.TabPodcasts = True
            My.Settings.Save()
            'code to re-add on opening 
            If Not frmMain.tabcMain.Controls.Contains(frmMain.tabPodcasts) Then
                frmMain.tabcMain.Controls.Add(frmMain.tabPodcasts)
            End If
        ElseIf cbPodcasts.Checked = False Then
            'Setings.VB to save state
            My.Settings.TabPodcasts = False
            My.Settings.Save()
            'code to hide the podcasts tab.
            frmMain.tabcMain.Controls.Remove(frmMain.tabPodcasts)
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected list position to its folder through diNameArray and shows the text of that
    ''' folder's addon.file. With no selection, index -1 throws on the array; that, a missing file,
    ''' or an array not yet filled all end in the catch, which shows the install prompt.
    ''' </summary>
    Private Sub btnTestAddon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestAddon.Click
        Try
            Dim DiName As String
            DiName = diNameArray(lbAddons.SelectedIndex)
            Dim tempStr As String
            tempStr = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "\addons\" & DiName & "\addon.file")
            MessageBox.Show(DiName & " | " & tempStr & ControlChars.NewLine & "Add-on Verification: OK", "Add-on Test System", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Please install an add-on before pressing this button", "Add-on Test System", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. For each subfolder of addons it reads addon.name as the display
    ''' text and adds it to lbAddons, then records the folder name at the same index. Any exception,
    ''' such as a missing addons folder or a folder without addon.name, ends the scan with no
    ''' message and keeps the entries added so far.
    ''' </summary>
    Private Sub AddonLookup()
        Try
            Dim AddonDirectory As New System.IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory & "\addons")
            ' ReDim takes an upper bound, not a length, so three folders give slots 0 to 3, and
            ' the last slot stays Nothing.
            ReDim diNameArray(AddonDirectory.GetDirectories.Length)
            For Each di As System.IO.DirectoryInfo In AddonDirectory.GetDirectories
                addonInfo = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "\addons\" & di.Name & "\addon.name")
                ' The item is added before its folder name is stored, and both advance together,
                ' so list position and array index always match.
                ' The list belongs to the dialog's thread, so the item is added there.
                Me.Invoke(New MethodInvoker(Sub() lbAddons.Items.Add(addonInfo)))
                diNameArray(id) = di.Name
                id += 1
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking stores True. Unchecking asks for confirmation in a Yes/No box, and a No answer
    ''' clears and saves ErrorReporting. After a Yes answer nothing is stored, the setting is still
    ''' True, and the last line checks the box again. That raises this handler once more, which
    ''' takes the checked branch and saves True.
    ''' </summary>
    Private Sub cbSendErrorReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSendErrorReport.CheckedChanged
        If cbSendErrorReport.Checked = True Then
            My.Settings.ErrorReporting = True
            My.Settings.Save()
        ElseIf cbSendErrorReport.Checked = False Then
            Dim response As DialogResult = MessageBox.Show("During the Beta period please leave Error Reporting enabled" & Chr(13) & Chr(10) & _
                                                      "Press Yes to Keep Error Repoting enabled" & Chr(13) & Chr(10) & _
                                                      "Press No to Disable Error Repoting", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If response = Windows.Forms.DialogResult.OK Then
                cbSendErrorReport.Checked = True
                My.Settings.ErrorReporting = True
                My.Settings.Save()
            ElseIf response = Windows.Forms.DialogResult.No Then
                My.Settings.ErrorReporting = False
                My.Settings.Save()
            End If

            If My.Settings.ErrorReporting Then cbSendErrorReport.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only persists FullscreenClose; nothing on frmMain changes here.
    ''' </summary>
    Private Sub cbFullscreenClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFullscreenClose.CheckedChanged
        If cbFullscreenClose.Checked = True Then
            My.Settings.FullscreenClose = True
            My.Settings.Save()
        ElseIf cbFullscreenClose.Checked = False Then
            My.Settings.FullscreenClose = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' addon.file holds the name of the file to run, relative to the add-on's folder. It is joined
    ''' to that folder and started through the shell. Any failure, including no selection, shows the
    ''' install prompt.
    ''' </summary>
    Private Sub btnRunAddon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunAddon.Click
        Try
            Dim DiName As String
            DiName = diNameArray(lbAddons.SelectedIndex)
            Dim tempStr As String
            tempStr = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "\addons\" & DiName & "\addon.file")
            Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "\addons\" & DiName & "\" & tempStr)
        Catch ex As Exception
            MessageBox.Show("Please install an add-on before pressing this button")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chosen name, then in the matching case sets the preview image, frmMain's Krypton
    ''' global palette, the placeholder cover image and the player tab background. The placeholder
    ''' replaces tagArt only while ctlPlayer is not playing, so cover art that is showing stays. A
    ''' name outside the six cases is still saved but changes nothing else.
    ''' </summary>
    Private Sub cbTheme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTheme.SelectedIndexChanged
        My.Settings.Theme = cbTheme.SelectedItem.ToString
        Select Case cbTheme.SelectedItem.ToString
            Case "Default"
                pbThemePreview.Image = My.Resources.resFentaRix_theme_default
                frmMain.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteSparkleBlue
                frmMain.noCoverArt = My.Resources.resNocoverartwhite
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

            Case "IceBlue"
                pbThemePreview.Image = My.Resources.resFentaRix_theme_office2007blue
                frmMain.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteOffice2007Blue
                frmMain.noCoverArt = My.Resources.resNocoverartblack
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

            Case "Graphite"
                pbThemePreview.Image = My.Resources.resFentaRix_theme_office2007black
                frmMain.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteOffice2007Black
                frmMain.noCoverArt = My.Resources.resNocoverartwhite
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

            Case "White"
                pbThemePreview.Image = My.Resources.resFentaRix_theme_white
                ' White and Purple use palettes held on frmMain rather than the built-in Krypton
                ' palettes used by the other cases.
                frmMain.KryptonManager.GlobalPalette = frmMain.ThemeWhite
                frmMain.noCoverArt = My.Resources.resNocoverartblack
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

            Case "Purple"
                pbThemePreview.Image = My.Resources.resFentaRix_theme_purple
                frmMain.KryptonManager.GlobalPalette = frmMain.ThemePurple
                frmMain.noCoverArt = My.Resources.resNocoverartblack
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

            Case "Classic"
                ' Classic shows the same preview image as Purple but uses Krypton's professional
                ' system palette.
                pbThemePreview.Image = My.Resources.resFentaRix_theme_purple
                frmMain.KryptonManager.GlobalPalette = ComponentFactory.Krypton.Toolkit.KryptonManager.PaletteProfessionalSystem
                frmMain.noCoverArt = My.Resources.resNocoverartblack
                If Not frmMain.ctlPlayer.IsPlaying Then frmMain.tagArt.Image = frmMain.noCoverArt
                frmMain.tabPlayer.BackColor = Color.Transparent

        End Select
        My.Settings.Save()
    End Sub

    Private Sub cbAutoUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAutoUpdate.CheckedChanged
        If cbAutoUpdate.Checked = False Then
            ' Reload reads the stored values again before the change, so unsaved in-memory edits
            ' to any setting are dropped before this Save writes the file.
            My.Settings.Reload()
            My.Settings.AutoUpdate = False
            txtStatus.Text = "Disabled"
            txtStatus.ForeColor = Color.Red
            My.Settings.Save()
        ElseIf cbAutoUpdate.Checked = True Then
            My.Settings.Reload()
            My.Settings.AutoUpdate = True
            txtStatus.Text = "Enabled"
            txtStatus.ForeColor = Color.Green
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Shows frmRalveDor modally, so this dialog waits until it closes.
    ''' </summary>
    Private Sub btnOpenRalveDor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenRalveDor.Click
        frmRalveDor.ShowDialog()
    End Sub
End Class
