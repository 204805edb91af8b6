<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKidsNetLinksChristianEdition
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKidsNetLinksChristianEdition))
      Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
      Me.lblAddressBar = New System.Windows.Forms.Label
      Me.txtboxAddressBar = New System.Windows.Forms.TextBox
      Me.btnGo = New System.Windows.Forms.Button
      Me.btnBack = New System.Windows.Forms.Button
      Me.btnForward = New System.Windows.Forms.Button
      Me.btnReload = New System.Windows.Forms.Button
      Me.ComboBox1 = New System.Windows.Forms.ComboBox
      Me.lblQuickLinks = New System.Windows.Forms.Label
      Me.btnHome = New System.Windows.Forms.Button
      Me.btnOpenIE = New System.Windows.Forms.Button
      Me.lblTopLinks = New System.Windows.Forms.Label
      Me.btnGoogle = New System.Windows.Forms.Button
      Me.btnMSNBC = New System.Windows.Forms.Button
      Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
      Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.KidsNetLinksHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.AboutKidsNetLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.btnWeather = New System.Windows.Forms.Button
      Me.btnESPN = New System.Windows.Forms.Button
      Me.btnYahoo = New System.Windows.Forms.Button
      Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
      Me.lblProgressBar = New System.Windows.Forms.Label
      Me.StepsToSalvationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
      Me.MenuStrip1.SuspendLayout()
      Me.SuspendLayout()
      '
      'WebBrowser1
      '
      Me.WebBrowser1.Location = New System.Drawing.Point(2, 88)
      Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
      Me.WebBrowser1.Name = "WebBrowser1"
      Me.WebBrowser1.Size = New System.Drawing.Size(987, 635)
      Me.WebBrowser1.TabIndex = 0
      Me.WebBrowser1.Url = New System.Uri("http://www.onlinescripture.com", System.UriKind.Absolute)
      '
      'lblAddressBar
      '
      Me.lblAddressBar.AutoSize = True
      Me.lblAddressBar.Location = New System.Drawing.Point(12, 33)
      Me.lblAddressBar.Name = "lblAddressBar"
      Me.lblAddressBar.Size = New System.Drawing.Size(64, 13)
      Me.lblAddressBar.TabIndex = 1
      Me.lblAddressBar.Text = "Address Bar"
      '
      'txtboxAddressBar
      '
      Me.txtboxAddressBar.Location = New System.Drawing.Point(82, 30)
      Me.txtboxAddressBar.Name = "txtboxAddressBar"
      Me.txtboxAddressBar.Size = New System.Drawing.Size(615, 20)
      Me.txtboxAddressBar.TabIndex = 2
      '
      'btnGo
      '
      Me.btnGo.Location = New System.Drawing.Point(82, 59)
      Me.btnGo.Name = "btnGo"
      Me.btnGo.Size = New System.Drawing.Size(75, 23)
      Me.btnGo.TabIndex = 3
      Me.btnGo.Text = "Go!"
      Me.btnGo.UseVisualStyleBackColor = True
      '
      'btnBack
      '
      Me.btnBack.Location = New System.Drawing.Point(163, 59)
      Me.btnBack.Name = "btnBack"
      Me.btnBack.Size = New System.Drawing.Size(75, 23)
      Me.btnBack.TabIndex = 4
      Me.btnBack.Text = "< Back"
      Me.btnBack.UseVisualStyleBackColor = True
      '
      'btnForward
      '
      Me.btnForward.Location = New System.Drawing.Point(244, 59)
      Me.btnForward.Name = "btnForward"
      Me.btnForward.Size = New System.Drawing.Size(75, 23)
      Me.btnForward.TabIndex = 5
      Me.btnForward.Text = "Forward >"
      Me.btnForward.UseVisualStyleBackColor = True
      '
      'btnReload
      '
      Me.btnReload.Location = New System.Drawing.Point(325, 59)
      Me.btnReload.Name = "btnReload"
      Me.btnReload.Size = New System.Drawing.Size(75, 23)
      Me.btnReload.TabIndex = 6
      Me.btnReload.Text = "< Reload >"
      Me.btnReload.UseVisualStyleBackColor = True
      '
      'ComboBox1
      '
      Me.ComboBox1.FormattingEnabled = True
      Me.ComboBox1.Items.AddRange(New Object() {"Billy Graham", "Promise Keepers", "Online Scripture", "Crosswalk", "Christianity Today", "Blue Letter Bible", "Bible Gateway", "Koinonia House", "Answers In Genesis", "Bible on the Web", "Sermon Search", "Christian Headlines", "Focus On The Family", "Gospel.com", " eHarmony", "Harvest Online", "CrossDaily", "The Bible Source", "Bible Resources", "Christian Café", "Easton's Bible Dictionary", "Nave's Topical Bible", "ChristianAnswers.net", "The Bible Master"})
      Me.ComboBox1.Location = New System.Drawing.Point(787, 30)
      Me.ComboBox1.Name = "ComboBox1"
      Me.ComboBox1.Size = New System.Drawing.Size(202, 21)
      Me.ComboBox1.TabIndex = 7
      '
      'lblQuickLinks
      '
      Me.lblQuickLinks.AutoSize = True
      Me.lblQuickLinks.Location = New System.Drawing.Point(718, 34)
      Me.lblQuickLinks.Name = "lblQuickLinks"
      Me.lblQuickLinks.Size = New System.Drawing.Size(60, 13)
      Me.lblQuickLinks.TabIndex = 8
      Me.lblQuickLinks.Text = "QuickLinks"
      '
      'btnHome
      '
      Me.btnHome.Location = New System.Drawing.Point(406, 59)
      Me.btnHome.Name = "btnHome"
      Me.btnHome.Size = New System.Drawing.Size(75, 23)
      Me.btnHome.TabIndex = 9
      Me.btnHome.Text = "Home"
      Me.btnHome.UseVisualStyleBackColor = True
      '
      'btnOpenIE
      '
      Me.btnOpenIE.Location = New System.Drawing.Point(2, 59)
      Me.btnOpenIE.Name = "btnOpenIE"
      Me.btnOpenIE.Size = New System.Drawing.Size(75, 23)
      Me.btnOpenIE.TabIndex = 10
      Me.btnOpenIE.Text = "Launch I.E."
      Me.btnOpenIE.UseVisualStyleBackColor = True
      '
      'lblTopLinks
      '
      Me.lblTopLinks.AutoSize = True
      Me.lblTopLinks.Location = New System.Drawing.Point(530, 64)
      Me.lblTopLinks.Name = "lblTopLinks"
      Me.lblTopLinks.Size = New System.Drawing.Size(54, 13)
      Me.lblTopLinks.TabIndex = 11
      Me.lblTopLinks.Text = "Top Links"
      '
      'btnGoogle
      '
      Me.btnGoogle.Location = New System.Drawing.Point(671, 59)
      Me.btnGoogle.Name = "btnGoogle"
      Me.btnGoogle.Size = New System.Drawing.Size(75, 23)
      Me.btnGoogle.TabIndex = 12
      Me.btnGoogle.Text = "Google"
      Me.btnGoogle.UseVisualStyleBackColor = True
      '
      'btnMSNBC
      '
      Me.btnMSNBC.Location = New System.Drawing.Point(833, 59)
      Me.btnMSNBC.Name = "btnMSNBC"
      Me.btnMSNBC.Size = New System.Drawing.Size(75, 23)
      Me.btnMSNBC.TabIndex = 13
      Me.btnMSNBC.Text = "MSNBC"
      Me.btnMSNBC.UseVisualStyleBackColor = True
      '
      'MenuStrip1
      '
      Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
      Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
      Me.MenuStrip1.Name = "MenuStrip1"
      Me.MenuStrip1.Size = New System.Drawing.Size(992, 24)
      Me.MenuStrip1.TabIndex = 14
      Me.MenuStrip1.Text = "MenuStrip1"
      '
      'FileToolStripMenuItem
      '
      Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
      Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
      Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
      Me.FileToolStripMenuItem.Text = "File"
      '
      'CloseToolStripMenuItem
      '
      Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
      Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
      Me.CloseToolStripMenuItem.Text = "Close"
      '
      'HelpToolStripMenuItem
      '
      Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KidsNetLinksHomeToolStripMenuItem, Me.AboutKidsNetLinksToolStripMenuItem, Me.StepsToSalvationToolStripMenuItem})
      Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
      Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
      Me.HelpToolStripMenuItem.Text = "Help"
      '
      'KidsNetLinksHomeToolStripMenuItem
      '
      Me.KidsNetLinksHomeToolStripMenuItem.Name = "KidsNetLinksHomeToolStripMenuItem"
      Me.KidsNetLinksHomeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
      Me.KidsNetLinksHomeToolStripMenuItem.Text = "Kids NetLinks Home "
      '
      'AboutKidsNetLinksToolStripMenuItem
      '
      Me.AboutKidsNetLinksToolStripMenuItem.Name = "AboutKidsNetLinksToolStripMenuItem"
      Me.AboutKidsNetLinksToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
      Me.AboutKidsNetLinksToolStripMenuItem.Text = "About Kids NetLinks"
      '
      'btnWeather
      '
      Me.btnWeather.Location = New System.Drawing.Point(914, 59)
      Me.btnWeather.Name = "btnWeather"
      Me.btnWeather.Size = New System.Drawing.Size(75, 23)
      Me.btnWeather.TabIndex = 15
      Me.btnWeather.Text = "Weather"
      Me.btnWeather.UseVisualStyleBackColor = True
      '
      'btnESPN
      '
      Me.btnESPN.Location = New System.Drawing.Point(752, 59)
      Me.btnESPN.Name = "btnESPN"
      Me.btnESPN.Size = New System.Drawing.Size(75, 23)
      Me.btnESPN.TabIndex = 16
      Me.btnESPN.Text = "ESPN"
      Me.btnESPN.UseVisualStyleBackColor = True
      '
      'btnYahoo
      '
      Me.btnYahoo.Location = New System.Drawing.Point(590, 59)
      Me.btnYahoo.Name = "btnYahoo"
      Me.btnYahoo.Size = New System.Drawing.Size(75, 23)
      Me.btnYahoo.TabIndex = 17
      Me.btnYahoo.Text = "Yahoo"
      Me.btnYahoo.UseVisualStyleBackColor = True
      '
      'ProgressBar1
      '
      Me.ProgressBar1.Location = New System.Drawing.Point(787, 2)
      Me.ProgressBar1.Name = "ProgressBar1"
      Me.ProgressBar1.Size = New System.Drawing.Size(202, 23)
      Me.ProgressBar1.TabIndex = 18
      '
      'lblProgressBar
      '
      Me.lblProgressBar.AutoSize = True
      Me.lblProgressBar.Location = New System.Drawing.Point(718, 9)
      Me.lblProgressBar.Name = "lblProgressBar"
      Me.lblProgressBar.Size = New System.Drawing.Size(57, 13)
      Me.lblProgressBar.TabIndex = 19
      Me.lblProgressBar.Text = "Loading ,,,"
      '
      'StepsToSalvationToolStripMenuItem
      '
      Me.StepsToSalvationToolStripMenuItem.Name = "StepsToSalvationToolStripMenuItem"
      Me.StepsToSalvationToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
      Me.StepsToSalvationToolStripMenuItem.Text = "Steps to Salvation"
      '
      'frmKidsNetLinksChristianEdition
      '
      Me.AcceptButton = Me.btnGo
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(992, 723)
      Me.Controls.Add(Me.lblProgressBar)
      Me.Controls.Add(Me.ProgressBar1)
      Me.Controls.Add(Me.btnYahoo)
      Me.Controls.Add(Me.btnESPN)
      Me.Controls.Add(Me.btnWeather)
      Me.Controls.Add(Me.btnMSNBC)
      Me.Controls.Add(Me.btnGoogle)
      Me.Controls.Add(Me.lblTopLinks)
      Me.Controls.Add(Me.btnOpenIE)
      Me.Controls.Add(Me.btnHome)
      Me.Controls.Add(Me.lblQuickLinks)
      Me.Controls.Add(Me.ComboBox1)
      Me.Controls.Add(Me.btnReload)
      Me.Controls.Add(Me.btnForward)
      Me.Controls.Add(Me.btnBack)
      Me.Controls.Add(Me.btnGo)
      Me.Controls.Add(Me.txtboxAddressBar)
      Me.Controls.Add(Me.lblAddressBar)
      Me.Controls.Add(Me.WebBrowser1)
      Me.Controls.Add(Me.MenuStrip1)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MainMenuStrip = Me.MenuStrip1
      Me.MaximizeBox = False
      Me.Name = "frmKidsNetLinksChristianEdition"
      Me.Text = "Kids NetLinks Christian Edition"
      Me.MenuStrip1.ResumeLayout(False)
      Me.MenuStrip1.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
   Friend WithEvents lblAddressBar As System.Windows.Forms.Label
   Friend WithEvents txtboxAddressBar As System.Windows.Forms.TextBox
   Friend WithEvents btnGo As System.Windows.Forms.Button
   Friend WithEvents btnBack As System.Windows.Forms.Button
   Friend WithEvents btnForward As System.Windows.Forms.Button
   Friend WithEvents btnReload As System.Windows.Forms.Button
   Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
   Friend WithEvents lblQuickLinks As System.Windows.Forms.Label
   Friend WithEvents btnHome As System.Windows.Forms.Button
   Friend WithEvents btnOpenIE As System.Windows.Forms.Button
   Friend WithEvents lblTopLinks As System.Windows.Forms.Label
   Friend WithEvents btnGoogle As System.Windows.Forms.Button
   Friend WithEvents btnMSNBC As System.Windows.Forms.Button
   Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
   Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents KidsNetLinksHomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents AboutKidsNetLinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents btnWeather As System.Windows.Forms.Button
   Friend WithEvents btnESPN As System.Windows.Forms.Button
   Friend WithEvents btnYahoo As System.Windows.Forms.Button
   Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
   Friend WithEvents lblProgressBar As System.Windows.Forms.Label
   Friend WithEvents StepsToSalvationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
