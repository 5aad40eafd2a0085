' Declares the designer half of the main Krypton-styled form: its disposal, its WithEvents
' controls, the form's private state, three Win32 window-lookup and messaging imports, and a
' constructor that builds the controls. Field initializers run when the form is created. As a
' result, the web client, VLC wrapper, scrobbler manager, random generator and version string
' exist before InitializeComponent runs. TagLoc and InfoTag are Shared, so every frmMain instance
' reads and writes the same pair.
Imports System
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Diagnostics
Imports System.Media
Imports System.Drawing
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if disposing the component container
        ' throws. When disposing is False, as on the finalizer path, only the base call runs.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any method with a Handles clause for one of these controls is hooked up
    ''' whenever the field is assigned, and unhooked when the field is replaced.
    ''' </summary>
    Friend WithEvents imgMywnSearch As System.Windows.Forms.PictureBox
    Friend WithEvents btnAddon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbProcess As MB.Controls.ColorSlider
    Friend WithEvents meuControls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTSplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTSStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTSPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTSFullscreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnControlTaskbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEAC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niFeedBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niInternetSpeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsVideoChoice As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tabLyrics As System.Windows.Forms.TabPage
    Friend WithEvents wbLyrics As System.Windows.Forms.WebBrowser
    Friend WithEvents tsLyrics As System.Windows.Forms.ToolStrip
    Friend WithEvents btnLyricsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAdvOpenMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOpenDisc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSep5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOpenNetworkMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents panelBackground As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnPlaySlower As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPlayFaster As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPrvTrack As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNextTrack As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOpenFolderMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents diaOpenFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ThemeWhite As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents ThemePurple As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents wbAutoUpdate As System.Windows.Forms.WebBrowser
    Friend WithEvents trackVolume As MB.Controls.ColorSlider
    Friend WithEvents pbPlayer As System.Windows.Forms.PictureBox

#Region " Variables & Declarations "

    ''' <summary>
    ''' 74 is the Windows WM_COPYDATA message number (hex 4A), which is sent with SendMessage to
    ''' pass a block of data from one window to another.
    ''' </summary>
    Private Const WM_COPYDATA As Short = 74
    Private CheckConn As New CheckInternetConnection
    Private NotifierInfo As New NotifierControl.NotifierInfo
    Dim TrackName As String
    Dim AuthCode As String
    Dim ProtectedStream As String
    ''' <summary>
    ''' One WebClient is created with the form and reused by every method that touches AuthClient,
    ''' rather than a new one per request.
    ''' </summary>
    Dim AuthClient As New WebClient
    Dim MuteCheck As Integer
    Dim ActivationCode As String
    Dim Adcode As String
    Dim PlaySwitch As Boolean
    Public Shared TagLoc As String
    Public Shared InfoTag As TagLib.File
    ''' <summary>
    ''' Starts False, so the form begins in the not-paused state until something sets it.
    ''' </summary>
    Dim PauseCheck As Boolean = False
    'ctlPlayer instance of the LibVlc class:
    Friend ctlPlayer As New LibVLC.LibVlc
    'Instance of ScrobblerManager:
    Dim sm As New LastFmLib.Scrobbler.ScrobblerManager
    'Api key for the player:
    Private Const ConstrStrAPIKey As String = "YOUR_API_KEY"
    Private PlayFolder As Boolean = False
    ''' <summary>
    ''' Loaded once from resources when the form is created. It is typed as Object, so callers need
    ''' a cast to use it as an image.
    ''' </summary>
    Public noCoverArt As Object = My.Resources.resNocoverartwhite

    'Today's year and month digits, e.g. 202612; the update check counts from these
    Private SystemTD As Long = My.Computer.Clock.LocalTime.Year & My.Computer.Clock.LocalTime.Month
    ''' <summary>
    ''' A single Random is kept for the form's lifetime. New Random objects created in quick
    ''' succession can share a time-based seed and repeat their values.
    ''' </summary>
    Private RandomClass As New Random
    Private aUpdate As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
    Private RandomNumber As Integer
#End Region

#Region " User API Defined "

    ''' <summary>
    ''' The A alias binds the ANSI entry point, and the window handle, wParam and lParam are all
    ''' declared as 32-bit Integer values.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal Hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    'Main Form Handle. This has to do with sending the title of the podcast mp3 to LibVLC:
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    'LibVLC ctlPlayer Form Handle. This has to do with sending the title of the podcast mp3 to LibVLC:
    Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must come first so that the controls declared above exist before any
    ''' code placed after it touches them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
