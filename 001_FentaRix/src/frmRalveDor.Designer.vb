<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRalveDor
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
        Me.lblInstalled = New System.Windows.Forms.Label
        Me.lblNewest = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblInstalled
        '
        Me.lblInstalled.Location = New System.Drawing.Point(12, 12)
        Me.lblInstalled.Name = "lblInstalled"
        Me.lblInstalled.Size = New System.Drawing.Size(276, 20)
        '
        'lblNewest
        '
        Me.lblNewest.Location = New System.Drawing.Point(12, 36)
        Me.lblNewest.Name = "lblNewest"
        Me.lblNewest.Size = New System.Drawing.Size(276, 20)
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(132, 64)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.Text = "&Update"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(213, 64)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.Text = "&Close"
        '
        'frmRalveDor
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(300, 96)
        Me.Controls.Add(Me.lblInstalled)
        Me.Controls.Add(Me.lblNewest)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRalveDor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RalveDor Lite"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstalled As System.Windows.Forms.Label
    Friend WithEvents lblNewest As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
