' Handles playback and its helper lookups. OpnFile is the hub: it builds the list of targets,
' reads the first local file's tags into InfoTag, refills the player control's playlist, starts
' playback, enables DurationTimer and shows the Player tab. StopEvent undoes that state.
' PlayFolder is a one-shot flag: the folder button sets it and OpnFile reads and clears it.
' GetScrobblerTrack depends on the InfoTag that OpnFile loaded. The web helpers download
' gzip-encoded pages for the Discogs and MusicBrainz services.
Imports System.Windows.Forms
Imports FentaRix.LibVLC

Partial Public Class frmMain
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Builds the scrobble from a Last.fm track lookup on the first performer and title, and
    ''' returns Nothing if the lookup fails. InfoTag must be set by OpnFile before this is called.
    ''' </summary>
    Public Function GetScrobblerTrack() As LastFmLib.Scrobbler.ScrobblerTrack
        Dim api As LastFmLib.API20.Tracks.TrackGetInfo = New LastFmLib.API20.Tracks.TrackGetInfo(InfoTag.Tag.FirstPerformer, InfoTag.Tag.Title)
        api.Start()

        If api.Succeeded = True Then
            Dim scrobble As LastFmLib.Scrobbler.ScrobblerTrack = New LastFmLib.Scrobbler.ScrobblerTrack(api.Result, LastFmLib.Scrobbler.Structs.TrackSource.Player)
            ' With 95,400 ms played, TimeGet \ 1000 is 95 under integer division, so the timestamp
            ' is 95 seconds before now.
            With scrobble
                .Source = LastFmLib.Scrobbler.Structs.TrackSource.Player
                ' The time the track started: now, less the milliseconds already played.
                .Timestamp = New LastFmLib.General.UnixTime(DateTimeOffset.UtcNow.ToUnixTimeSeconds() - ctlPlayer.TimeGet \ 1000)
                .Album = InfoTag.Tag.Album
                .TrackNumber = 1
                .Rating = LastFmLib.Scrobbler.Structs.TrackRating.Normal
            End With

            Return scrobble
        End If

        Return Nothing
    End Function

    Public Function RunDiscogsAPIFunction(ByVal strURL As String) As String


        ' On any failure Nothing is returned instead of the page, and nothing is thrown.
        Try
            Dim WC As New Net.WebClient
            WC.Headers.Add(Net.HttpRequestHeader.AcceptEncoding, "gzip")
            WC.Proxy = Nothing '- seems to reduce the time it takes to download page from over 3000ms to around 100 on some systems.
            Dim original As IO.Stream = WC.OpenRead(strURL)
            ' The body is always decompressed as gzip, so a response that is not gzip makes the
            ' read throw, and the caller gets Nothing.
            Dim unzipped As IO.Stream = New IO.Compression.GZipStream(original, IO.Compression.CompressionMode.Decompress, False)

            Dim reader As New IO.StreamReader(unzipped)
            Dim source As String = reader.ReadToEnd
            ' Closing the reader also closes the GZipStream, and because leaveOpen is False, it
            ' closes the network stream too.
            reader.Close()
            Return source
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The MusicBrainz web service's answer for the artist, fetched as RunDiscogsAPIFunction fetches.
    ''' </summary>
    Public Function MusicBrainzLookup(ByVal strArtist As String)

        ' MusicBrainzUrl is a format string whose {0} takes the escaped artist, so "Some Artist &
        ' Co" becomes "Some%20Artist%20%26%20Co" and cannot break the query.
        Return RunDiscogsAPIFunction(String.Format(My.Settings.MusicBrainzUrl, Uri.EscapeDataString(strArtist)))


    End Function

    Private Sub btnAdvOpenMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvOpenMenu.Click
        frmAdvOpen.ShowDialog()
    End Sub

    Private Sub btnPrvTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrvTrack.Click
        ctlPlayer.PlaylistPrevious()
    End Sub

    Private Sub btnNextTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextTrack.Click
        ctlPlayer.PlaylistNext()
    End Sub

    Private Sub btnPlaySlower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaySlower.Click
        ctlPlayer.SpeedSlower()
    End Sub

    Private Sub btnPlayFaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayFaster.Click
        ctlPlayer.SpeedFaster()
    End Sub

    Private Sub btnOpenDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDisc.Click
        ' LoadTab chooses which tab is showing before the modal dialog opens.
        frmAdvOpen.LoadTab(1)
        frmAdvOpen.ShowDialog()
    End Sub

    Private Sub btnOpenNetworkMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenNetworkMenu.Click
        frmAdvOpen.LoadTab(2)
        frmAdvOpen.ShowDialog()
    End Sub

    Private Sub btnOpenFolderMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolderMenu.Click
        Dim FolderResult As DialogResult = diaOpenFolder.ShowDialog

        If FolderResult = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' OpnFile reads this flag, so it must be set before the call.
            PlayFolder = True
            OpnFile(diaOpenFolder.SelectedPath)
        End If
    End Sub

    Public Function GetAppVersion(Optional ByVal format As String = "v[M].[m].[b]") As String
        Dim appVersion As String
        With My.Application.Info

            appVersion = format.Replace("[M]", .Version.Major.ToString())
            appVersion = appVersion.Replace("[m]", .Version.Minor.ToString())
            appVersion = appVersion.Replace("[b]", .Version.Build.ToString())
            appVersion = appVersion.Replace("[r]", .Version.Revision.ToString())
        End With
        Return appVersion
    End Function

    ''' <summary>
    ''' Clears the playlist and plays the target: a file, a URL, or with PlayFolder set every file of
    ''' that folder. A local file's tags are read into InfoTag for the Player tab and the scrobbler.
    ''' </summary>
    Public Sub OpnFile(ByVal strFile As String)
        Dim targets As New List(Of String)
        If PlayFolder Then
            ' The flag is cleared at once, so the next call plays a single target. Only files
            ' directly in the folder are taken, sorted by full path.
            PlayFolder = False
            targets.AddRange(IO.Directory.GetFiles(strFile).OrderBy(Function(f) f))
        Else
            targets.Add(strFile)
        End If

        InfoTag = Nothing
        TagLoc = Nothing
        ' Targets containing "://" are treated as streams and skip tag reading. An empty folder
        ' yields no targets, so InfoTag stays Nothing.
        If targets.Count > 0 AndAlso Not targets(0).Contains("://") Then
            Try
                TagLoc = targets(0)
                ' Only the first target's tags are read; for a folder, that is the first file in
                ' sorted order.
                InfoTag = TagLib.File.Create(TagLoc)
            Catch ex As TagLib.UnsupportedFormatException
                ' Not a format TagLib reads; the player may still play it.
            Catch ex As Exception
                MessageBox.Show("Unable to open " & strFile & vbNewLine & ex.Message, "DaltaNo Open Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here happens before the playlist is cleared, so whatever is already
                ' playing continues.
                Exit Sub
            End Try
        End If

        ' The Player tab's Enter handler takes the file whose tags it shows from the open dialog.
        diaOpenFile.FileName = TagLoc

        ' The playlist is cleared first so it holds only the new targets.
        ctlPlayer.PlaylistClear()
        For Each target As String In targets
            ctlPlayer.AddTarget(target)
        Next
        ctlPlayer.Play()
        PauseCheck = False
        TrackName = strFile

        If InfoTag IsNot Nothing AndAlso InfoTag.Tag.Title <> "" Then
            tagFilename.Text = InfoTag.Tag.FirstPerformer & " - " & InfoTag.Tag.Title
        Else
            ' This is the fallback when there is no title tag. A trailing separator is trimmed so
            ' that "C:\Music\Album\" shows "Album" rather than an empty name.
            tagFilename.Text = IO.Path.GetFileName(strFile.TrimEnd("\"c, "/"c))
        End If
        If My.Settings.MediaInfo = True Then
            ' A tray icon's text holds at most 63 characters.
            niControl.Text = Strings.Left(tagFilename.Text & " - DaltaNo Open Player", 63)
        End If
        DurationTimer.Enabled = True

        tabcMain.SelectedTab = tabPlayer
        ' The handler is called directly so the tab refreshes from the new file even when it was
        ' already selected.
        tabPlayer_Enter(tabPlayer, EventArgs.Empty)
    End Sub

    Public Sub StopEvent()
        ctlPlayer.Stop()
        DurationTimer.Enabled = False
        PauseCheck = False
        tagTime.Text = ""
        tagFilename.Text = ""
        sbProcess.Value = 0
        tagArt.Image = noCoverArt
        ' The window returns to a fixed compact size.
        Me.Size = New System.Drawing.Size(617, 195)
    End Sub

    Private Sub DurationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTimer.Tick
        tagTime.Text = FormatTime(ctlPlayer.TimeGet) & " / " & FormatTime(ctlPlayer.Length)
        ' Position is a fraction from 0 to 1. With Maximum 1000 and Position 0.25, the bar shows
        ' 250.
        sbProcess.Value = CInt(ctlPlayer.Position * sbProcess.Maximum)
    End Sub

    Private Shared Function FormatTime(ByVal milliseconds As Long) As String
        Dim seconds As Long = milliseconds \ 1000
        ' 125,700 ms gives 125 s, which is shown as "2:05". Minutes do not roll into hours, so
        ' 3,725,000 ms gives "62:05".
        Return (seconds \ 60) & ":" & (seconds Mod 60).ToString("00")
    End Function

    Private Sub sbProcess_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbProcess.Scroll
        ' This is the inverse of the timer's mapping: Value 250 of 1000 seeks to 0.25.
        ctlPlayer.Position = CSng(sbProcess.Value / sbProcess.Maximum)
    End Sub

    Private Sub trackVolume_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackVolume.ValueChanged
        ctlPlayer.Volume = trackVolume.Value
    End Sub

    Private Structure COPYDATASTRUCT
        Public dwData As Integer
        Public cbData As Integer
        Public lpData As Integer
    End Structure

End Class
