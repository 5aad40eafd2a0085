''' <summary>
''' RalveDor Lite: the installed version beside the newest one on the update server.
''' </summary>
Public Class frmRalveDor

    Private Sub frmRalveDor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblInstalled.Text = "Installed version: " & frmMain.GetAppVersion("[M].[m].[b].[r]")
        Try
            Dim WC As New Net.WebClient
            WC.Proxy = Nothing
            lblNewest.Text = "Newest version: " & WC.DownloadString(My.Settings.UpdateUrl & "version/").Trim()
        Catch ex As Exception
            lblNewest.Text = "Newest version: unable to reach the update server"
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Me.Close()
        ' The Updates menu closes the player, which it can do only once this dialog and the
        ' Options dialog that opened it have closed.
        frmOptions.Close()
        frmMain.BeginInvoke(New MethodInvoker(AddressOf frmMain.btnUpdates.PerformClick))
    End Sub
End Class
