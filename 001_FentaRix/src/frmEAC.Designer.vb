<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEAC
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
        Me.btnPlay = New System.Windows.Forms.Button
        Me.btnPause = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnMute = New System.Windows.Forms.Button
        Me.trackVolume = New MB.Controls.ColorSlider
        Me.SuspendLayout()
        '
        'btnPlay
        '
        Me.btnPlay.Location = New System.Drawing.Point(8, 8)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(50, 24)
        Me.btnPlay.Text = "Play"
        '
        'btnPause
        '
        Me.btnPause.Location = New System.Drawing.Point(62, 8)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(50, 24)
        Me.btnPause.Text = "Pause"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(116, 8)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(50, 24)
        Me.btnStop.Text = "Stop"
        '
        'btnMute
        '
        Me.btnMute.Location = New System.Drawing.Point(170, 8)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(50, 24)
        Me.btnMute.Text = "Mute"
        '
        'trackVolume
        '
        Me.trackVolume.Location = New System.Drawing.Point(8, 40)
        Me.trackVolume.Maximum = 100
        Me.trackVolume.Name = "trackVolume"
        Me.trackVolume.Size = New System.Drawing.Size(212, 20)
        Me.trackVolume.Value = 100
        '
        'frmEAC
        '
        Me.ClientSize = New System.Drawing.Size(228, 68)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnMute)
        Me.Controls.Add(Me.trackVolume)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEAC"
        Me.Text = "Enhanced Audio Control"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnMute As System.Windows.Forms.Button
    Friend WithEvents trackVolume As MB.Controls.ColorSlider
End Class
