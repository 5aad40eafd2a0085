''' <summary>
''' Enhanced Audio Control: a small remote for frmMain's player.
''' </summary>
Public Class frmEAC

    Private Sub frmEAC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = My.Settings.EacOnTop
        trackVolume.Value = frmMain.trackVolume.Value
        If My.Settings.EACStick = True Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(frmMain.Right, frmMain.Top)
        End If
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        frmMain.btnPlay.PerformClick()
    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        frmMain.btnPause.PerformClick()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        frmMain.btnStop.PerformClick()
    End Sub

    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute.Click
        frmMain.btnMute2.PerformClick()
    End Sub

    Private Sub trackVolume_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackVolume.ValueChanged
        frmMain.trackVolume.Value = trackVolume.Value
    End Sub

    ' Started alone with /eac, the program ends with it (the hidden main window is disabled, and
    ' Mono does not close a disabled window).
    Private Sub frmEAC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If My.Application.CommandLineArgs.Contains("/eac") Then Application.Exit()
    End Sub
End Class
