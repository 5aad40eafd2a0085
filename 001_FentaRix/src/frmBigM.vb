''' <summary>
''' The help window, opened from the About box's help button.
''' </summary>
Public Class frmBigM
End Class
