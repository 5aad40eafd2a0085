<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.flpKeys = New System.Windows.Forms.FlowLayoutPanel
        Me.flpChords = New System.Windows.Forms.FlowLayoutPanel
        Me.SuspendLayout()
        '
        'flpKeys
        '
        Me.flpKeys.Location = New System.Drawing.Point(8, 8)
        Me.flpKeys.Name = "flpKeys"
        Me.flpKeys.Size = New System.Drawing.Size(552, 60)
        '
        'flpChords
        '
        Me.flpChords.Location = New System.Drawing.Point(8, 72)
        Me.flpChords.Name = "flpChords"
        Me.flpChords.Size = New System.Drawing.Size(552, 60)
        '
        'frmKeyboard
        '
        Me.ClientSize = New System.Drawing.Size(568, 140)
        Me.Controls.Add(Me.flpKeys)
        Me.Controls.Add(Me.flpChords)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmKeyboard"
        Me.Text = "Keyboard - DaltaNo Open Player"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flpKeys As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpChords As System.Windows.Forms.FlowLayoutPanel
End Class
