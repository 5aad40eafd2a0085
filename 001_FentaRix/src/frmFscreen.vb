''' <summary>
''' Fullscreen video: while open, the player's picture box is shown here; on closing it goes back to
''' the main window.
''' </summary>
Public Class frmFscreen

    Private Sub frmFscreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnClose.Visible = My.Settings.FullscreenClose
        frmMain.pbPlayer.Parent = Me
        btnClose.BringToFront()
    End Sub

    Private Sub frmFscreen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.pbPlayer.Parent = frmMain.panelBackground
        frmMain.pbPlayer.BringToFront()
    End Sub

    Private Sub frmFscreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
