<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.tabCTL = New System.Windows.Forms.TabControl()
        Me.AboutTab = New System.Windows.Forms.TabPage()
        Me.imgOCDS = New System.Windows.Forms.PictureBox()
        Me.imgDonate = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.imgGold = New System.Windows.Forms.PictureBox()
        Me.imgElDRM = New System.Windows.Forms.PictureBox()
        Me.labelUserName = New System.Windows.Forms.Label()
        Me.imgOSIC = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.wbAds = New System.Windows.Forms.WebBrowser()
        Me.sep = New System.Windows.Forms.Label()
        Me.txtProdVersion = New System.Windows.Forms.Label()
        Me.labelProductVersion = New System.Windows.Forms.Label()
        Me.labelFramework = New System.Windows.Forms.Label()
        Me.labelOSDescription = New System.Windows.Forms.Label()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.Copyright = New System.Windows.Forms.TabPage()
        Me.rtbCopyright = New System.Windows.Forms.RichTextBox()
        Me.Licence = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.rtbCredits = New System.Windows.Forms.RichTextBox()
        Me.txtCopyright = New System.Windows.Forms.Label()
        Me.btnSystemInfo = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.tabCTL.SuspendLayout()
        Me.AboutTab.SuspendLayout()
        CType(Me.imgOCDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDonate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgElDRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgOSIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Copyright.SuspendLayout()
        Me.Licence.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabCTL
        '
        Me.tabCTL.Controls.Add(Me.AboutTab)
        Me.tabCTL.Controls.Add(Me.Copyright)
        Me.tabCTL.Controls.Add(Me.Licence)
        Me.tabCTL.Controls.Add(Me.TabPage3)
        Me.tabCTL.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabCTL.Location = New System.Drawing.Point(9, 9)
        Me.tabCTL.Name = "tabCTL"
        Me.tabCTL.SelectedIndex = 0
        Me.tabCTL.Size = New System.Drawing.Size(503, 334)
        Me.tabCTL.TabIndex = 2
        '
        'AboutTab
        '
        Me.AboutTab.BackColor = System.Drawing.Color.White
        Me.AboutTab.Controls.Add(Me.imgOCDS)
        Me.AboutTab.Controls.Add(Me.imgDonate)
        Me.AboutTab.Controls.Add(Me.Label2)
        Me.AboutTab.Controls.Add(Me.imgGold)
        Me.AboutTab.Controls.Add(Me.imgElDRM)
        Me.AboutTab.Controls.Add(Me.labelUserName)
        Me.AboutTab.Controls.Add(Me.imgOSIC)
        Me.AboutTab.Controls.Add(Me.PictureBox2)
        Me.AboutTab.Controls.Add(Me.PictureBox1)
        Me.AboutTab.Controls.Add(Me.Label1)
        Me.AboutTab.Controls.Add(Me.wbAds)
        Me.AboutTab.Controls.Add(Me.sep)
        Me.AboutTab.Controls.Add(Me.txtProdVersion)
        Me.AboutTab.Controls.Add(Me.labelProductVersion)
        Me.AboutTab.Controls.Add(Me.labelFramework)
        Me.AboutTab.Controls.Add(Me.labelOSDescription)
        Me.AboutTab.Controls.Add(Me.imgLogo)
        Me.AboutTab.Location = New System.Drawing.Point(4, 22)
        Me.AboutTab.Name = "AboutTab"
        Me.AboutTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AboutTab.Size = New System.Drawing.Size(495, 308)
        Me.AboutTab.TabIndex = 0
        Me.AboutTab.Text = "About"
        '
        'imgOCDS
        '
        Me.imgOCDS.Image = My.Resources.Resources.resOCDS_logo
        Me.imgOCDS.Location = New System.Drawing.Point(137, 147)
        Me.imgOCDS.Name = "imgOCDS"
        Me.imgOCDS.Size = New System.Drawing.Size(158, 51)
        Me.imgOCDS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgOCDS.TabIndex = 57
        Me.imgOCDS.TabStop = False
        '
        'imgDonate
        '
        Me.imgDonate.BackColor = System.Drawing.Color.Transparent
        Me.imgDonate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgDonate.Image = My.Resources.Resources.resDonate
        Me.imgDonate.Location = New System.Drawing.Point(398, 230)
        Me.imgDonate.Name = "imgDonate"
        Me.imgDonate.Size = New System.Drawing.Size(92, 26)
        Me.imgDonate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgDonate.TabIndex = 56
        Me.imgDonate.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(7, 223)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(483, 1)
        Me.Label2.TabIndex = 55
        '
        'imgGold
        '
        Me.imgGold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgGold.Image = My.Resources.Resources.resMeamod_gold
        Me.imgGold.Location = New System.Drawing.Point(379, 149)
        Me.imgGold.Name = "imgGold"
        Me.imgGold.Size = New System.Drawing.Size(110, 32)
        Me.imgGold.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgGold.TabIndex = 53
        Me.imgGold.TabStop = False
        '
        'imgElDRM
        '
        Me.imgElDRM.Image = My.Resources.Resources.resPbmywn
        Me.imgElDRM.Location = New System.Drawing.Point(370, 123)
        Me.imgElDRM.Name = "imgElDRM"
        Me.imgElDRM.Size = New System.Drawing.Size(107, 11)
        Me.imgElDRM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgElDRM.TabIndex = 52
        Me.imgElDRM.TabStop = False
        '
        'labelUserName
        '
        Me.labelUserName.AutoSize = True
        Me.labelUserName.Location = New System.Drawing.Point(15, 230)
        Me.labelUserName.Name = "labelUserName"
        Me.labelUserName.Size = New System.Drawing.Size(60, 13)
        Me.labelUserName.TabIndex = 51
        Me.labelUserName.Text = "User Name"
        '
        'imgOSIC
        '
        Me.imgOSIC.Image = My.Resources.Resources.resOsi
        Me.imgOSIC.Location = New System.Drawing.Point(17, 143)
        Me.imgOSIC.Name = "imgOSIC"
        Me.imgOSIC.Size = New System.Drawing.Size(90, 75)
        Me.imgOSIC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgOSIC.TabIndex = 50
        Me.imgOSIC.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.resWlm
        Me.PictureBox2.Location = New System.Drawing.Point(318, 184)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(172, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.resId3v2
        Me.PictureBox1.Location = New System.Drawing.Point(336, 149)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(123, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Open Content Display System (OCDS)"
        '
        'wbAds
        '
        Me.wbAds.AllowNavigation = False
        Me.wbAds.AllowWebBrowserDrop = False
        Me.wbAds.IsWebBrowserContextMenuEnabled = False
        Me.wbAds.Location = New System.Drawing.Point(389, 265)
        Me.wbAds.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbAds.Name = "wbAds"
        Me.wbAds.ScriptErrorsSuppressed = True
        Me.wbAds.ScrollBarsEnabled = False
        Me.wbAds.Size = New System.Drawing.Size(100, 36)
        Me.wbAds.TabIndex = 46
        Me.wbAds.Url = New System.Uri("http://media.example/ad/advert.html", System.UriKind.Absolute)
        Me.wbAds.WebBrowserShortcutsEnabled = False
        '
        'sep
        '
        Me.sep.BackColor = System.Drawing.SystemColors.Control
        Me.sep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sep.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.sep.Location = New System.Drawing.Point(7, 140)
        Me.sep.Name = "sep"
        Me.sep.Size = New System.Drawing.Size(483, 1)
        Me.sep.TabIndex = 45
        '
        'txtProdVersion
        '
        Me.txtProdVersion.AutoSize = True
        Me.txtProdVersion.BackColor = System.Drawing.Color.Transparent
        Me.txtProdVersion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProdVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtProdVersion.Location = New System.Drawing.Point(15, 119)
        Me.txtProdVersion.Name = "txtProdVersion"
        Me.txtProdVersion.Size = New System.Drawing.Size(52, 17)
        Me.txtProdVersion.TabIndex = 43
        Me.txtProdVersion.Text = "Verison"
        Me.txtProdVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labelProductVersion
        '
        Me.labelProductVersion.AutoSize = True
        Me.labelProductVersion.BackColor = System.Drawing.Color.Transparent
        Me.labelProductVersion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProductVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.labelProductVersion.Location = New System.Drawing.Point(14, 267)
        Me.labelProductVersion.Name = "labelProductVersion"
        Me.labelProductVersion.Size = New System.Drawing.Size(94, 15)
        Me.labelProductVersion.TabIndex = 42
        Me.labelProductVersion.Text = "Product Version:"
        Me.labelProductVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labelFramework
        '
        Me.labelFramework.AutoSize = True
        Me.labelFramework.BackColor = System.Drawing.Color.Transparent
        Me.labelFramework.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelFramework.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.labelFramework.Location = New System.Drawing.Point(14, 286)
        Me.labelFramework.Name = "labelFramework"
        Me.labelFramework.Size = New System.Drawing.Size(94, 15)
        Me.labelFramework.TabIndex = 41
        Me.labelFramework.Text = "NET Framework:"
        Me.labelFramework.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labelOSDescription
        '
        Me.labelOSDescription.AutoSize = True
        Me.labelOSDescription.BackColor = System.Drawing.Color.Transparent
        Me.labelOSDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelOSDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.labelOSDescription.Location = New System.Drawing.Point(14, 248)
        Me.labelOSDescription.Name = "labelOSDescription"
        Me.labelOSDescription.Size = New System.Drawing.Size(107, 15)
        Me.labelOSDescription.TabIndex = 40
        Me.labelOSDescription.Text = "Operating System: "
        Me.labelOSDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgLogo
        '
        Me.imgLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgLogo.Image = CType(resources.GetObject("imgLogo.Image"), System.Drawing.Image)
        Me.imgLogo.Location = New System.Drawing.Point(7, 6)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(483, 120)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgLogo.TabIndex = 11
        Me.imgLogo.TabStop = False
        '
        'Copyright
        '
        Me.Copyright.Controls.Add(Me.rtbCopyright)
        Me.Copyright.Location = New System.Drawing.Point(4, 22)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Padding = New System.Windows.Forms.Padding(3)
        Me.Copyright.Size = New System.Drawing.Size(495, 308)
        Me.Copyright.TabIndex = 1
        Me.Copyright.Text = "Copyright"
        Me.Copyright.UseVisualStyleBackColor = True
        '
        'rtbCopyright
        '
        Me.rtbCopyright.DetectUrls = False
        Me.rtbCopyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbCopyright.Location = New System.Drawing.Point(3, 3)
        Me.rtbCopyright.Name = "rtbCopyright"
        Me.rtbCopyright.ReadOnly = True
        Me.rtbCopyright.Size = New System.Drawing.Size(489, 302)
        Me.rtbCopyright.TabIndex = 0
        Me.rtbCopyright.Text = resources.GetString("rtbCopyright.Text")
        '
        'Licence
        '
        Me.Licence.Controls.Add(Me.RichTextBox1)
        Me.Licence.Location = New System.Drawing.Point(4, 22)
        Me.Licence.Name = "Licence"
        Me.Licence.Padding = New System.Windows.Forms.Padding(3)
        Me.Licence.Size = New System.Drawing.Size(495, 308)
        Me.Licence.TabIndex = 2
        Me.Licence.Text = "Licence"
        Me.Licence.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(489, 302)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rtbCredits)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(495, 308)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Credits"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'rtbCredits
        '
        Me.rtbCredits.DetectUrls = False
        Me.rtbCredits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbCredits.Location = New System.Drawing.Point(3, 3)
        Me.rtbCredits.Name = "rtbCredits"
        Me.rtbCredits.ReadOnly = True
        Me.rtbCredits.Size = New System.Drawing.Size(489, 302)
        Me.rtbCredits.TabIndex = 0
        Me.rtbCredits.Text = resources.GetString("rtbCredits.Text")
        '
        'txtCopyright
        '
        Me.txtCopyright.AutoSize = True
        Me.txtCopyright.BackColor = System.Drawing.Color.Transparent
        Me.txtCopyright.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopyright.Location = New System.Drawing.Point(12, 355)
        Me.txtCopyright.Name = "txtCopyright"
        Me.txtCopyright.Size = New System.Drawing.Size(60, 15)
        Me.txtCopyright.TabIndex = 46
        Me.txtCopyright.Text = "Copyright"
        '
        'btnSystemInfo
        '
        Me.btnSystemInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnSystemInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSystemInfo.Location = New System.Drawing.Point(335, 351)
        Me.btnSystemInfo.Name = "btnSystemInfo"
        Me.btnSystemInfo.Size = New System.Drawing.Size(95, 23)
        Me.btnSystemInfo.TabIndex = 47
        Me.btnSystemInfo.Text = "&System Info..."
        Me.btnSystemInfo.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(437, 351)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BackgroundImage = My.Resources.Resources.resBackground_Off_White
        Me.ClientSize = New System.Drawing.Size(521, 381)
        Me.Controls.Add(Me.btnSystemInfo)
        Me.Controls.Add(Me.txtCopyright)
        Me.Controls.Add(Me.tabCTL)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About - DaltaNo Open Player"
        Me.tabCTL.ResumeLayout(False)
        Me.AboutTab.ResumeLayout(False)
        Me.AboutTab.PerformLayout()
        CType(Me.imgOCDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDonate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgElDRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgOSIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Copyright.ResumeLayout(False)
        Me.Licence.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabCTL As System.Windows.Forms.TabControl
    Friend WithEvents AboutTab As System.Windows.Forms.TabPage
    Friend WithEvents Copyright As System.Windows.Forms.TabPage
    Friend WithEvents Licence As System.Windows.Forms.TabPage
    Friend WithEvents rtbCopyright As System.Windows.Forms.RichTextBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Private WithEvents labelProductVersion As System.Windows.Forms.Label
    Private WithEvents labelFramework As System.Windows.Forms.Label
    Private WithEvents labelOSDescription As System.Windows.Forms.Label
    Private WithEvents txtProdVersion As System.Windows.Forms.Label
    Private WithEvents sep As System.Windows.Forms.Label
    Friend WithEvents txtCopyright As System.Windows.Forms.Label
    Friend WithEvents wbAds As System.Windows.Forms.WebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents rtbCredits As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents imgOSIC As System.Windows.Forms.PictureBox
    Friend WithEvents labelUserName As System.Windows.Forms.Label
    Friend WithEvents imgElDRM As System.Windows.Forms.PictureBox
    Friend WithEvents imgGold As System.Windows.Forms.PictureBox
    Friend WithEvents btnSystemInfo As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents imgDonate As System.Windows.Forms.PictureBox
    Friend WithEvents imgOCDS As System.Windows.Forms.PictureBox
End Class
