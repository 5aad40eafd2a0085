''' <summary>
''' Says whether the player can reach the Internet.
''' </summary>
Public Class frmNetCheck
    Private CheckConn As New CheckInternetConnection

    ''' <summary>
    ''' Shown fires once, after the form first appears, and clicking the button runs the same check
    ''' a user would start by hand, so the status label is filled at once.
    ''' </summary>
    Private Sub frmNetCheck_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        btnCheck.PerformClick()
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        If CheckConn.IsConnected() Then
            lblStatus.Text = "You are connected to the Internet"
        Else
            lblStatus.Text = "No Internet connection detected"
        End If
    End Sub
End Class
