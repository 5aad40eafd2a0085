''' <summary>
''' The Mywn music streaming page in a window of its own.
''' </summary>
Public Class frmMywnMusicStreamer

    Private Sub frmMywnMusicStreamer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wbMain.Navigate(My.Settings.MywnUrl)
    End Sub

    ' Started alone with /mmr, the program ends with it (the hidden main window is disabled, and
    ' Mono does not close a disabled window).
    Private Sub frmMywnMusicStreamer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If My.Application.CommandLineArgs.Contains("/mmr") Then Application.Exit()
    End Sub
End Class
