''' <summary>
''' The gold badge's verification page.
''' </summary>
Public Class frmMSC

    Private Sub frmMSC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wbMain.Navigate(My.Settings.BadgeUrl)
    End Sub
End Class
