''' <summary>
''' Shown at start when there is no Internet connection.
''' </summary>
Public Class frmInternetload
    ''' <summary>
    ''' Each Retry makes a fresh request through this checker, which can block for up to three
    ''' seconds.
    ''' </summary>
    Private CheckConn As New CheckInternetConnection

    Private Sub btnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetry.Click
        ' The window closes only when the check address answers.
        If CheckConn.IsConnected() Then
            Me.Close()
        Else
            lblMessage.Text = "Still no Internet connection. Check your connection and press Retry, or Continue without one."
        End If
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' Continue closes the window without any check.
        Me.Close()
    End Sub
End Class
