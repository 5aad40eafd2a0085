''' <summary>
''' The Mywn music streaming page in a window of its own.
''' </summary>
Public Class frmMywnMusicStreamer

    Private Sub frmMywnMusicStreamer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wbMain.Navigate(My.Settings.MywnUrl)
    End Sub

    ' Started alone with /mmr, the hidden main window goes with it.
    Private Sub frmMywnMusicStreamer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If My.Application.CommandLineArgs.Contains("/mmr") Then frmMain.Close()
    End Sub
End Class
