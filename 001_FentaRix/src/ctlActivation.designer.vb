<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlActivation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxCode = New System.Windows.Forms.MaskedTextBox
        Me.txtCode = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'boxCode
        '
        Me.boxCode.AsciiOnly = True
        Me.boxCode.Location = New System.Drawing.Point(0, 1)
        Me.boxCode.Name = "boxCode"
        Me.boxCode.Size = New System.Drawing.Size(273, 20)
        Me.boxCode.TabIndex = 1
        Me.boxCode.UseSystemPasswordChar = True
        '
        'txtCode
        '
        Me.txtCode.AutoSize = True
        Me.txtCode.Location = New System.Drawing.Point(-2, 23)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(93, 13)
        Me.txtCode.TabIndex = 2
        Me.txtCode.Text = "Please enter code"
        '
        'ctlActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.boxCode)
        Me.Name = "ctlActivation"
        Me.Size = New System.Drawing.Size(277, 40)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents boxCode As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCode As System.Windows.Forms.Label

End Class
