''' <summary>
''' Subscribes to its own Leave event with an empty handler, so leaving the control has no effect.
''' </summary>
Public Class ctlActivation

    Private Sub ctlActivation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave

    End Sub
End Class
