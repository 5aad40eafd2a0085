Partial Class frmMain
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.menuMain = New System.Windows.Forms.MenuStrip
        Me.meuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOpenMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOpenFolderMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.btnAdvOpenMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOpenDisc = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOpenNetworkMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep = New System.Windows.Forms.ToolStripSeparator
        Me.btnExit = New System.Windows.Forms.ToolStripMenuItem
        Me.meuControls = New System.Windows.Forms.ToolStripMenuItem
        Me.btnTSplay = New System.Windows.Forms.ToolStripMenuItem
        Me.btnTSPause = New System.Windows.Forms.ToolStripMenuItem
        Me.btnTSStop = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTSFullscreen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnEAC = New System.Windows.Forms.ToolStripMenuItem
        Me.btnControlTaskbar = New System.Windows.Forms.ToolStripMenuItem
        Me.btnKeyboard = New System.Windows.Forms.ToolStripMenuItem
        Me.meuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.btnAddon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnInternetCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.btnInternetSpeed = New System.Windows.Forms.ToolStripMenuItem
        Me.btnInternetOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.btnLaunch = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMywnplayer = New System.Windows.Forms.ToolStripMenuItem
        Me.btnYTview = New System.Windows.Forms.ToolStripMenuItem
        Me.meuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.btnUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.btnFeedback = New System.Windows.Forms.ToolStripMenuItem
        Me.btnAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tabcMain = New AC.ExtendedRenderer.Navigator.KryptonTabControl
        Me.tabHome = New System.Windows.Forms.TabPage
        Me.tsHome = New System.Windows.Forms.ToolStrip
        Me.wbHome = New System.Windows.Forms.WebBrowser
        Me.tabPodcasts = New System.Windows.Forms.TabPage
        Me.tsLWL = New System.Windows.Forms.ToolStrip
        Me.wbPodcasts = New System.Windows.Forms.WebBrowser
        Me.tabPlayer = New System.Windows.Forms.TabPage
        Me.ctlPannel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.tagArt = New System.Windows.Forms.PictureBox
        Me.tsPlayerControls = New System.Windows.Forms.ToolStrip
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnPlay = New System.Windows.Forms.ToolStripButton
        Me.btnPause = New System.Windows.Forms.ToolStripButton
        Me.btnStop = New System.Windows.Forms.ToolStripButton
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.skipback = New System.Windows.Forms.ToolStripButton
        Me.btnFullscreen = New System.Windows.Forms.ToolStripButton
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tagPlayer = New System.Windows.Forms.ToolStripLabel
        Me.Separator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnPrvTrack = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnPlaySlower = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnPlayFaster = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnNextTrack = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.sbProcess = New MB.Controls.ColorSlider
        Me.imgSpeaker = New System.Windows.Forms.PictureBox
        Me.btnMute2 = New System.Windows.Forms.Button
        Me.trackVolume = New MB.Controls.ColorSlider
        Me.panelBackground = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.pbPlayer = New System.Windows.Forms.PictureBox
        Me.wbAds = New System.Windows.Forms.WebBrowser
        Me.tabYouTube = New System.Windows.Forms.TabPage
        Me.tsYouTube = New System.Windows.Forms.ToolStrip
        Me.stYouTube = New VistaControls.SearchTextBox
        Me.imgRenvanoSearch = New System.Windows.Forms.PictureBox
        Me.imgMywnSearch = New System.Windows.Forms.PictureBox
        Me.wbYouTube = New System.Windows.Forms.WebBrowser
        Me.tabLyrics = New System.Windows.Forms.TabPage
        Me.tsLyrics = New System.Windows.Forms.ToolStrip
        Me.btnLyricsRefresh = New System.Windows.Forms.ToolStripButton
        Me.wbLyrics = New System.Windows.Forms.WebBrowser
        Me.ssMain = New System.Windows.Forms.StatusStrip
        Me.tagFilename = New System.Windows.Forms.ToolStripStatusLabel
        Me.imgBolt = New System.Windows.Forms.ToolStripStatusLabel
        Me.imgStreamimg = New System.Windows.Forms.ToolStripStatusLabel
        Me.tagTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsVideoChoice = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbWeb = New System.Windows.Forms.ToolStripProgressBar
        Me.niControl = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.niMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.niPlay = New System.Windows.Forms.ToolStripMenuItem
        Me.niPause = New System.Windows.Forms.ToolStripMenuItem
        Me.niStop = New System.Windows.Forms.ToolStripMenuItem
        Me.niFulls = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.niOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.niCoverart = New System.Windows.Forms.ToolStripMenuItem
        Me.niEAC = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSep2 = New System.Windows.Forms.ToolStripSeparator
        Me.niInternetCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.niInternetSpeed = New System.Windows.Forms.ToolStripMenuItem
        Me.niUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.niFeedBack = New System.Windows.Forms.ToolStripMenuItem
        Me.niHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.niHelpRemote = New System.Windows.Forms.ToolStripMenuItem
        Me.niAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.niExit = New System.Windows.Forms.ToolStripMenuItem
        Me.DurationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.diaOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.diaOpenFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.ThemeWhite = New ComponentFactory.Krypton.Toolkit.KryptonPalette(System.Drawing.Color.White, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Black)
        Me.ThemePurple = New ComponentFactory.Krypton.Toolkit.KryptonPalette(System.Drawing.Color.FromArgb(216, 191, 216), System.Drawing.Color.FromArgb(147, 112, 219), System.Drawing.Color.White)
        Me.wbAutoUpdate = New System.Windows.Forms.WebBrowser
        Me.menuMain.SuspendLayout()
        Me.tabcMain.SuspendLayout()
        Me.ssMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.meuFile, Me.meuControls, Me.meuTools, Me.meuHelp})
        Me.menuMain.Name = "menuMain"
        Me.meuFile.Text = "&File"
        Me.meuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenMenu, Me.btnOpenFolderMenu, Me.btnAdvOpenMenu, Me.btnOpenDisc, Me.btnOpenNetworkMenu, Me.tsSep, Me.btnExit})
        Me.btnOpenMenu.Text = "&Open File..."
        Me.btnOpenMenu.Image = My.Resources.Resources.resOpenHS
        Me.btnOpenFolderMenu.Text = "Open &Folder..."
        Me.btnOpenFolderMenu.Image = My.Resources.Resources.resFolder
        Me.btnAdvOpenMenu.Text = "&Advanced Open..."
        Me.btnOpenDisc.Text = "Open &Disc..."
        Me.btnOpenDisc.Image = My.Resources.Resources.resCd
        Me.btnOpenNetworkMenu.Text = "Open &Network Stream..."
        Me.btnOpenNetworkMenu.Image = My.Resources.Resources.resNetwork
        Me.btnExit.Text = "E&xit"
        Me.meuControls.Text = "&Controls"
        Me.meuControls.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTSplay, Me.btnTSPause, Me.btnTSStop, Me.tsSep3, Me.btnTSFullscreen, Me.tsSep4, Me.btnEAC, Me.btnControlTaskbar, Me.btnKeyboard})
        Me.btnTSplay.Text = "&Play"
        Me.btnTSPause.Text = "P&ause"
        Me.btnTSStop.Text = "&Stop"
        Me.btnTSFullscreen.Text = "&Fullscreen"
        Me.btnEAC.Text = "&Enhanced Audio Control"
        Me.btnControlTaskbar.Text = "&Taskbar Remote"
        Me.btnKeyboard.Text = "&Keyboard"
        Me.meuTools.Text = "&Tools"
        Me.meuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOptions, Me.btnAddon, Me.tsSep5, Me.btnInternetCheck, Me.btnInternetSpeed, Me.btnInternetOptions, Me.btnLaunch, Me.btnMywnplayer, Me.btnYTview})
        Me.btnOptions.Text = "&Options..."
        Me.btnOptions.Image = My.Resources.Resources.resCog
        Me.btnAddon.Text = "&Add-ons..."
        Me.btnAddon.Image = My.Resources.Resources.resPlugin
        Me.btnInternetCheck.Text = "Internet &Check"
        Me.btnInternetSpeed.Text = "Internet &Speed"
        Me.btnInternetOptions.Text = "&Internet Options"
        Me.btnLaunch.Text = "&Launch Media Activation"
        Me.btnMywnplayer.Text = "&Mywn Music Streamer"
        Me.btnYTview.Text = "&YouTube"
        Me.meuHelp.Text = "&Help"
        Me.meuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnUpdates, Me.btnFeedback, Me.btnAbout})
        Me.btnUpdates.Text = "Check for &Updates"
        Me.btnFeedback.Text = "Send &Feedback"
        Me.btnAbout.Text = "&About"
        '
        'tabcMain
        '
        Me.tabcMain.Controls.Add(Me.tabHome)
        Me.tabcMain.Controls.Add(Me.tabPodcasts)
        Me.tabcMain.Controls.Add(Me.tabPlayer)
        Me.tabcMain.Controls.Add(Me.tabYouTube)
        Me.tabcMain.Controls.Add(Me.tabLyrics)
        Me.tabcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabcMain.Name = "tabcMain"
        Me.tabHome.Text = "Home"
        Me.tabHome.Controls.Add(Me.wbHome)
        Me.tabHome.Controls.Add(Me.tsHome)
        Me.wbHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbHome.Url = New System.Uri("http://media.example/home", System.UriKind.Absolute)
        Me.tabPodcasts.Text = "Podcasts"
        Me.tabPodcasts.Controls.Add(Me.wbPodcasts)
        Me.tabPodcasts.Controls.Add(Me.tsLWL)
        Me.wbPodcasts.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'tabPlayer
        '
        Me.tabPlayer.Text = "Player"
        Me.tabPlayer.Controls.Add(Me.panelBackground)
        Me.tabPlayer.Controls.Add(Me.ctlPannel)
        Me.ctlPannel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ctlPannel.Height = 76
        Me.ctlPannel.Controls.AddRange(New System.Windows.Forms.Control() {Me.tsPlayerControls, Me.tagArt, Me.sbProcess, Me.imgSpeaker, Me.btnMute2, Me.trackVolume, Me.btnPrvTrack, Me.btnPlaySlower, Me.btnPlayFaster, Me.btnNextTrack})
        Me.tagArt.Location = New System.Drawing.Point(3, 3)
        Me.tagArt.Size = New System.Drawing.Size(70, 70)
        Me.tagArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.tagArt.Image = My.Resources.Resources.resNocoverartwhite
        Me.tsPlayerControls.Dock = System.Windows.Forms.DockStyle.None
        Me.tsPlayerControls.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsPlayerControls.Location = New System.Drawing.Point(78, 2)
        Me.tsPlayerControls.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.Separator1, Me.btnPlay, Me.btnPause, Me.btnStop, Me.Separator2, Me.skipback, Me.btnFullscreen, Me.Separator3, Me.tagPlayer, Me.Separator5})
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Image = My.Resources.Resources.resOpenHS
        Me.btnPlay.Text = "Play"
        Me.btnPlay.Image = My.Resources.Resources.resControl_play
        Me.btnPause.Text = "Pause"
        Me.btnPause.Image = My.Resources.Resources.resControl_pause
        Me.btnStop.Text = "Stop"
        Me.btnStop.Image = My.Resources.Resources.resControl_stop
        Me.skipback.Text = "Back"
        Me.skipback.Image = My.Resources.Resources.resControl_start
        Me.btnFullscreen.Text = "Fullscreen"
        Me.btnFullscreen.Image = My.Resources.Resources.resFullscreen
        Me.tagPlayer.Text = "Player"
        Me.sbProcess.Location = New System.Drawing.Point(78, 29)
        Me.sbProcess.Size = New System.Drawing.Size(300, 20)
        Me.sbProcess.Maximum = 1000
        Me.imgSpeaker.Location = New System.Drawing.Point(384, 31)
        Me.imgSpeaker.Size = New System.Drawing.Size(16, 16)
        Me.imgSpeaker.Image = My.Resources.Resources.resSpeaker
        Me.btnMute2.Location = New System.Drawing.Point(402, 28)
        Me.btnMute2.Size = New System.Drawing.Size(22, 22)
        Me.btnMute2.Image = My.Resources.Resources.resSound_mute
        Me.trackVolume.Location = New System.Drawing.Point(426, 29)
        Me.trackVolume.Size = New System.Drawing.Size(90, 20)
        Me.trackVolume.Maximum = 100
        Me.trackVolume.Value = 100
        Me.btnPrvTrack.Location = New System.Drawing.Point(78, 51)
        Me.btnPrvTrack.Size = New System.Drawing.Size(36, 22)
        Me.btnPrvTrack.Text = "|<"
        Me.btnPlaySlower.Location = New System.Drawing.Point(116, 51)
        Me.btnPlaySlower.Size = New System.Drawing.Size(36, 22)
        Me.btnPlaySlower.Text = "<<"
        Me.btnPlayFaster.Location = New System.Drawing.Point(154, 51)
        Me.btnPlayFaster.Size = New System.Drawing.Size(36, 22)
        Me.btnPlayFaster.Text = ">>"
        Me.btnNextTrack.Location = New System.Drawing.Point(192, 51)
        Me.btnNextTrack.Size = New System.Drawing.Size(36, 22)
        Me.btnNextTrack.Text = ">|"
        Me.panelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelBackground.Controls.Add(Me.pbPlayer)
        Me.panelBackground.Controls.Add(Me.wbAds)
        Me.pbPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbPlayer.BackColor = System.Drawing.Color.Black
        Me.wbAds.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wbAds.Height = 60
        Me.wbAds.ScrollBarsEnabled = False
        Me.wbAds.Url = New System.Uri("http://media.example/ad/advert.html", System.UriKind.Absolute)
        '
        'tabYouTube
        '
        Me.tabYouTube.Text = "YouTube"
        Me.tabYouTube.Controls.Add(Me.stYouTube)
        Me.tabYouTube.Controls.Add(Me.imgRenvanoSearch)
        Me.tabYouTube.Controls.Add(Me.imgMywnSearch)
        Me.tabYouTube.Controls.Add(Me.wbYouTube)
        Me.tabYouTube.Controls.Add(Me.tsYouTube)
        Me.stYouTube.Location = New System.Drawing.Point(4, 2)
        Me.stYouTube.Size = New System.Drawing.Size(200, 20)
        Me.imgRenvanoSearch.Location = New System.Drawing.Point(208, 4)
        Me.imgRenvanoSearch.Size = New System.Drawing.Size(16, 16)
        Me.imgRenvanoSearch.Image = My.Resources.Resources.resYoutube
        Me.imgMywnSearch.Location = New System.Drawing.Point(228, 4)
        Me.imgMywnSearch.Size = New System.Drawing.Size(16, 16)
        Me.imgMywnSearch.Image = My.Resources.Resources.resPbmywn
        Me.wbYouTube.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'tabLyrics
        '
        Me.tabLyrics.Text = "Lyrics"
        Me.tabLyrics.Controls.Add(Me.wbLyrics)
        Me.tabLyrics.Controls.Add(Me.tsLyrics)
        Me.tsLyrics.Items.Add(Me.btnLyricsRefresh)
        Me.btnLyricsRefresh.Text = "Refresh"
        Me.wbLyrics.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ssMain
        '
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tagFilename, Me.imgBolt, Me.imgStreamimg, Me.tagTime, Me.tsVideoChoice, Me.pbWeb})
        Me.ssMain.Name = "ssMain"
        Me.tagFilename.Spring = True
        Me.tagFilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.imgBolt.Image = My.Resources.Resources.resLock
        Me.imgBolt.Visible = False
        Me.imgStreamimg.Image = My.Resources.Resources.resStream
        Me.tagTime.Text = "0:00 / 0:00"
        Me.tsVideoChoice.Image = My.Resources.Resources.resYoutube
        Me.tsVideoChoice.Text = "VideoChoice"
        Me.tsVideoChoice.Visible = False
        Me.pbWeb.Size = New System.Drawing.Size(60, 16)
        '
        'niControl
        '
        Me.niControl.ContextMenuStrip = Me.niMenu
        Me.niControl.Text = "DaltaNo Open Player"
        Me.niMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.niPlay, Me.niPause, Me.niStop, Me.niFulls, Me.tsSep1, Me.niOpen, Me.niCoverart, Me.niEAC, Me.tsSep2, Me.niInternetCheck, Me.niInternetSpeed, Me.niUpdate, Me.niFeedBack, Me.niHelp, Me.niExit})
        Me.niPlay.Text = "Play"
        Me.niPause.Text = "Pause"
        Me.niStop.Text = "Stop"
        Me.niFulls.Text = "Fullscreen"
        Me.niOpen.Text = "Open File..."
        Me.niCoverart.Text = "Now Playing"
        Me.niEAC.Text = "Enhanced Audio Control"
        Me.niInternetCheck.Text = "Internet Check"
        Me.niInternetSpeed.Text = "Internet Speed"
        Me.niUpdate.Text = "Check for Updates"
        Me.niFeedBack.Text = "Send Feedback"
        Me.niHelp.Text = "Help"
        Me.niHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.niHelpRemote, Me.niAbout})
        Me.niHelpRemote.Text = "Taskbar Remote Help"
        Me.niAbout.Text = "About"
        Me.niExit.Text = "Exit"
        '
        'DurationTimer
        '
        Me.DurationTimer.Interval = 500
        Me.wbAutoUpdate.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 488)
        Me.Controls.Add(Me.tabcMain)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.menuMain)
        Me.Controls.Add(Me.wbAutoUpdate)
        Me.MainMenuStrip = Me.menuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DaltaNo Open Player"
        Me.niControl.Icon = Me.Icon
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tabcMain.ResumeLayout(False)
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ssMain As System.Windows.Forms.StatusStrip
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents meuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabcMain As AC.ExtendedRenderer.Navigator.KryptonTabControl
    Friend WithEvents tabHome As System.Windows.Forms.TabPage
    Friend WithEvents tabPodcasts As System.Windows.Forms.TabPage
    Friend WithEvents wbPodcasts As System.Windows.Forms.WebBrowser
    Friend WithEvents tsLWL As System.Windows.Forms.ToolStrip
    Friend WithEvents wbHome As System.Windows.Forms.WebBrowser
    Friend WithEvents tabPlayer As System.Windows.Forms.TabPage
    Friend WithEvents meuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsPlayerControls As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents diaOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnFullscreen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tagPlayer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsHome As System.Windows.Forms.ToolStrip
    Friend WithEvents imgSpeaker As System.Windows.Forms.PictureBox
    Friend WithEvents tagFilename As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents imgBolt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnInternetCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgStreamimg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents skipback As System.Windows.Forms.ToolStripButton
    Friend WithEvents meuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnInternetOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLaunch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tagTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DurationTimer As System.Windows.Forms.Timer
    Friend WithEvents ctlPannel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnMute2 As System.Windows.Forms.Button
    Friend WithEvents wbAds As System.Windows.Forms.WebBrowser
    Friend WithEvents tagArt As System.Windows.Forms.PictureBox
    Friend WithEvents btnOpenMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niControl As System.Windows.Forms.NotifyIcon
    Friend WithEvents niMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents niPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niFulls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents niExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niCoverart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents niHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niHelpRemote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niInternetCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnFeedback As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niEAC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabYouTube As System.Windows.Forms.TabPage
    Friend WithEvents tsYouTube As System.Windows.Forms.ToolStrip
    Friend WithEvents wbYouTube As System.Windows.Forms.WebBrowser
    Friend WithEvents pbWeb As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents imgRenvanoSearch As System.Windows.Forms.PictureBox
    Friend WithEvents stYouTube As VistaControls.SearchTextBox
    Friend WithEvents btnMywnplayer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnInternetSpeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnYTview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnKeyboard As System.Windows.Forms.ToolStripMenuItem
End Class
