<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvOpen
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvOpen))
        Me.tabcAdvOpen = New System.Windows.Forms.TabControl()
        Me.tabFile = New System.Windows.Forms.TabPage()
        Me.tabDisc = New System.Windows.Forms.TabPage()
        Me.gbDiscSelection = New System.Windows.Forms.GroupBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnEject = New System.Windows.Forms.Button()
        Me.rbVCD = New System.Windows.Forms.RadioButton()
        Me.rbAudioCD = New System.Windows.Forms.RadioButton()
        Me.lblDiscDevice = New System.Windows.Forms.Label()
        Me.rbDVD = New System.Windows.Forms.RadioButton()
        Me.cbDrives = New System.Windows.Forms.ComboBox()
        Me.tabNetwork = New System.Windows.Forms.TabPage()
        Me.gbNetworkOptions = New System.Windows.Forms.GroupBox()
        Me.cbTimeshifting = New System.Windows.Forms.CheckBox()
        Me.gbNetworkProtocol = New System.Windows.Forms.GroupBox()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblProtocol = New System.Windows.Forms.Label()
        Me.nudPort = New System.Windows.Forms.NumericUpDown()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.cbProtocol = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.DiscBrowse = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblUnderDev = New System.Windows.Forms.Label()
        Me.tabcAdvOpen.SuspendLayout()
        Me.tabFile.SuspendLayout()
        Me.tabDisc.SuspendLayout()
        Me.gbDiscSelection.SuspendLayout()
        Me.tabNetwork.SuspendLayout()
        Me.gbNetworkOptions.SuspendLayout()
        Me.gbNetworkProtocol.SuspendLayout()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabcAdvOpen
        '
        Me.tabcAdvOpen.Controls.Add(Me.tabFile)
        Me.tabcAdvOpen.Controls.Add(Me.tabDisc)
        Me.tabcAdvOpen.Controls.Add(Me.tabNetwork)
        Me.tabcAdvOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabcAdvOpen.Location = New System.Drawing.Point(0, 0)
        Me.tabcAdvOpen.Name = "tabcAdvOpen"
        Me.tabcAdvOpen.SelectedIndex = 0
        Me.tabcAdvOpen.Size = New System.Drawing.Size(375, 409)
        Me.tabcAdvOpen.TabIndex = 0
        '
        'tabFile
        '
        Me.tabFile.Controls.Add(Me.lblUnderDev)
        Me.tabFile.Location = New System.Drawing.Point(4, 22)
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFile.Size = New System.Drawing.Size(367, 383)
        Me.tabFile.TabIndex = 0
        Me.tabFile.Text = "File"
        Me.tabFile.UseVisualStyleBackColor = True
        '
        'tabDisc
        '
        Me.tabDisc.Controls.Add(Me.gbDiscSelection)
        Me.tabDisc.Location = New System.Drawing.Point(4, 22)
        Me.tabDisc.Name = "tabDisc"
        Me.tabDisc.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDisc.Size = New System.Drawing.Size(367, 383)
        Me.tabDisc.TabIndex = 1
        Me.tabDisc.Text = "Disc"
        Me.tabDisc.UseVisualStyleBackColor = True
        '
        'gbDiscSelection
        '
        Me.gbDiscSelection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDiscSelection.Controls.Add(Me.btnBrowse)
        Me.gbDiscSelection.Controls.Add(Me.btnEject)
        Me.gbDiscSelection.Controls.Add(Me.rbVCD)
        Me.gbDiscSelection.Controls.Add(Me.rbAudioCD)
        Me.gbDiscSelection.Controls.Add(Me.lblDiscDevice)
        Me.gbDiscSelection.Controls.Add(Me.rbDVD)
        Me.gbDiscSelection.Controls.Add(Me.cbDrives)
        Me.gbDiscSelection.Location = New System.Drawing.Point(8, 6)
        Me.gbDiscSelection.Name = "gbDiscSelection"
        Me.gbDiscSelection.Size = New System.Drawing.Size(350, 100)
        Me.gbDiscSelection.TabIndex = 1
        Me.gbDiscSelection.TabStop = False
        Me.gbDiscSelection.Text = "Disc Selection"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(233, 63)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 6
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnEject
        '
        Me.btnEject.Image = My.Resources.Resources.resControl_eject_blue
        Me.btnEject.Location = New System.Drawing.Point(202, 63)
        Me.btnEject.Name = "btnEject"
        Me.btnEject.Size = New System.Drawing.Size(25, 23)
        Me.btnEject.TabIndex = 5
        Me.btnEject.UseVisualStyleBackColor = True
        '
        'rbVCD
        '
        Me.rbVCD.AutoSize = True
        Me.rbVCD.Location = New System.Drawing.Point(222, 29)
        Me.rbVCD.Name = "rbVCD"
        Me.rbVCD.Size = New System.Drawing.Size(81, 17)
        Me.rbVCD.TabIndex = 4
        Me.rbVCD.TabStop = True
        Me.rbVCD.Text = "SVCD/VCD"
        Me.rbVCD.UseVisualStyleBackColor = True
        '
        'rbAudioCD
        '
        Me.rbAudioCD.AutoSize = True
        Me.rbAudioCD.Location = New System.Drawing.Point(125, 29)
        Me.rbAudioCD.Name = "rbAudioCD"
        Me.rbAudioCD.Size = New System.Drawing.Size(70, 17)
        Me.rbAudioCD.TabIndex = 3
        Me.rbAudioCD.TabStop = True
        Me.rbAudioCD.Text = "Audio CD"
        Me.rbAudioCD.UseVisualStyleBackColor = True
        '
        'lblDiscDevice
        '
        Me.lblDiscDevice.AutoSize = True
        Me.lblDiscDevice.Location = New System.Drawing.Point(6, 67)
        Me.lblDiscDevice.Name = "lblDiscDevice"
        Me.lblDiscDevice.Size = New System.Drawing.Size(63, 13)
        Me.lblDiscDevice.TabIndex = 1
        Me.lblDiscDevice.Text = "Disc device"
        '
        'rbDVD
        '
        Me.rbDVD.AutoSize = True
        Me.rbDVD.Location = New System.Drawing.Point(55, 29)
        Me.rbDVD.Name = "rbDVD"
        Me.rbDVD.Size = New System.Drawing.Size(48, 17)
        Me.rbDVD.TabIndex = 2
        Me.rbDVD.TabStop = True
        Me.rbDVD.Text = "DVD"
        Me.rbDVD.UseVisualStyleBackColor = True
        '
        'cbDrives
        '
        Me.cbDrives.FormattingEnabled = True
        Me.cbDrives.Location = New System.Drawing.Point(75, 64)
        Me.cbDrives.Name = "cbDrives"
        Me.cbDrives.Size = New System.Drawing.Size(121, 21)
        Me.cbDrives.TabIndex = 0
        '
        'tabNetwork
        '
        Me.tabNetwork.Controls.Add(Me.gbNetworkOptions)
        Me.tabNetwork.Controls.Add(Me.gbNetworkProtocol)
        Me.tabNetwork.Location = New System.Drawing.Point(4, 22)
        Me.tabNetwork.Name = "tabNetwork"
        Me.tabNetwork.Size = New System.Drawing.Size(367, 383)
        Me.tabNetwork.TabIndex = 2
        Me.tabNetwork.Text = "Network"
        Me.tabNetwork.UseVisualStyleBackColor = True
        '
        'gbNetworkOptions
        '
        Me.gbNetworkOptions.Controls.Add(Me.cbTimeshifting)
        Me.gbNetworkOptions.Location = New System.Drawing.Point(8, 84)
        Me.gbNetworkOptions.Name = "gbNetworkOptions"
        Me.gbNetworkOptions.Size = New System.Drawing.Size(351, 47)
        Me.gbNetworkOptions.TabIndex = 1
        Me.gbNetworkOptions.TabStop = False
        Me.gbNetworkOptions.Text = "Options"
        '
        'cbTimeshifting
        '
        Me.cbTimeshifting.AutoSize = True
        Me.cbTimeshifting.Enabled = False
        Me.cbTimeshifting.Location = New System.Drawing.Point(9, 19)
        Me.cbTimeshifting.Name = "cbTimeshifting"
        Me.cbTimeshifting.Size = New System.Drawing.Size(106, 17)
        Me.cbTimeshifting.TabIndex = 2
        Me.cbTimeshifting.Text = "Allow timeshifting"
        Me.cbTimeshifting.UseVisualStyleBackColor = True
        '
        'gbNetworkProtocol
        '
        Me.gbNetworkProtocol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbNetworkProtocol.Controls.Add(Me.lblPort)
        Me.gbNetworkProtocol.Controls.Add(Me.lblAddress)
        Me.gbNetworkProtocol.Controls.Add(Me.lblProtocol)
        Me.gbNetworkProtocol.Controls.Add(Me.nudPort)
        Me.gbNetworkProtocol.Controls.Add(Me.txtAddress)
        Me.gbNetworkProtocol.Controls.Add(Me.cbProtocol)
        Me.gbNetworkProtocol.Location = New System.Drawing.Point(8, 6)
        Me.gbNetworkProtocol.Name = "gbNetworkProtocol"
        Me.gbNetworkProtocol.Size = New System.Drawing.Size(351, 71)
        Me.gbNetworkProtocol.TabIndex = 0
        Me.gbNetworkProtocol.TabStop = False
        Me.gbNetworkProtocol.Text = "Network Protocol"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(294, 19)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(26, 13)
        Me.lblPort.TabIndex = 4
        Me.lblPort.Text = "Port"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(73, 19)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(45, 13)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.Text = "Address"
        '
        'lblProtocol
        '
        Me.lblProtocol.AutoSize = True
        Me.lblProtocol.Location = New System.Drawing.Point(6, 19)
        Me.lblProtocol.Name = "lblProtocol"
        Me.lblProtocol.Size = New System.Drawing.Size(46, 13)
        Me.lblProtocol.TabIndex = 3
        Me.lblProtocol.Text = "Protocol"
        '
        'nudPort
        '
        Me.nudPort.Enabled = False
        Me.nudPort.Location = New System.Drawing.Point(294, 38)
        Me.nudPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudPort.Name = "nudPort"
        Me.nudPort.Size = New System.Drawing.Size(51, 20)
        Me.nudPort.TabIndex = 2
        Me.nudPort.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(76, 38)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(212, 20)
        Me.txtAddress.TabIndex = 1
        '
        'cbProtocol
        '
        Me.cbProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProtocol.FormattingEnabled = True
        Me.cbProtocol.Items.AddRange(New Object() {"HTTP", "HTTPS", "MMS", "FTP", "RTSP", "RTP", "UDP", "RTMP"})
        Me.cbProtocol.Location = New System.Drawing.Point(7, 38)
        Me.cbProtocol.Name = "cbProtocol"
        Me.cbProtocol.Size = New System.Drawing.Size(63, 21)
        Me.cbProtocol.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnPlay)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 409)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 37)
        Me.Panel1.TabIndex = 2
        '
        'btnPlay
        '
        Me.btnPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlay.Location = New System.Drawing.Point(207, 6)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(75, 23)
        Me.btnPlay.TabIndex = 1
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(288, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'DiscBrowse
        '
        Me.DiscBrowse.Description = "Select the device or the VIDEO_TS directory"
        Me.DiscBrowse.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'lblUnderDev
        '
        Me.lblUnderDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnderDev.Location = New System.Drawing.Point(23, 25)
        Me.lblUnderDev.Name = "lblUnderDev"
        Me.lblUnderDev.Size = New System.Drawing.Size(316, 69)
        Me.lblUnderDev.TabIndex = 0
        Me.lblUnderDev.Text = "This feature is currently under development"
        Me.lblUnderDev.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmAdvOpen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 446)
        Me.Controls.Add(Me.tabcAdvOpen)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(391, 482)
        Me.Name = "frmAdvOpen"
        Me.Text = "Open - DaltaNo Open Player"
        Me.tabcAdvOpen.ResumeLayout(False)
        Me.tabFile.ResumeLayout(False)
        Me.tabDisc.ResumeLayout(False)
        Me.gbDiscSelection.ResumeLayout(False)
        Me.gbDiscSelection.PerformLayout()
        Me.tabNetwork.ResumeLayout(False)
        Me.gbNetworkOptions.ResumeLayout(False)
        Me.gbNetworkOptions.PerformLayout()
        Me.gbNetworkProtocol.ResumeLayout(False)
        Me.gbNetworkProtocol.PerformLayout()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabcAdvOpen As System.Windows.Forms.TabControl
    Friend WithEvents tabFile As System.Windows.Forms.TabPage
    Friend WithEvents tabDisc As System.Windows.Forms.TabPage
    Friend WithEvents tabNetwork As System.Windows.Forms.TabPage
    Friend WithEvents cbDrives As System.Windows.Forms.ComboBox
    Friend WithEvents gbDiscSelection As System.Windows.Forms.GroupBox
    Friend WithEvents lblDiscDevice As System.Windows.Forms.Label
    Friend WithEvents btnEject As System.Windows.Forms.Button
    Friend WithEvents rbVCD As System.Windows.Forms.RadioButton
    Friend WithEvents rbAudioCD As System.Windows.Forms.RadioButton
    Friend WithEvents rbDVD As System.Windows.Forms.RadioButton
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents DiscBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gbNetworkProtocol As System.Windows.Forms.GroupBox
    Friend WithEvents nudPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents cbProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblProtocol As System.Windows.Forms.Label
    Friend WithEvents gbNetworkOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cbTimeshifting As System.Windows.Forms.CheckBox
    Friend WithEvents lblUnderDev As System.Windows.Forms.Label

End Class
