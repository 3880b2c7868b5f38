Partial Class fentaVofrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fentaVofrm))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.iconpic = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.sectionscmb = New System.Windows.Forms.ComboBox()
        Me.addonslst = New System.Windows.Forms.ListBox()
        Me.cmaddons = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SearchWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.label2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.menulst = New System.Windows.Forms.ListBox()
        Me.cmmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrowseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSourceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.statuslbl = New System.Windows.Forms.TextBox()
        Me.countlbl = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.forbtn = New System.Windows.Forms.Button()
        Me.prebtn = New System.Windows.Forms.Button()
        Me.counterlbl = New System.Windows.Forms.Label()
        Me.itemslst = New System.Windows.Forms.ListBox()
        Me.cmitems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrowseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.label1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallAddonFromArchiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddonsFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewAddonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditAddonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDefaultModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAddonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenAddonPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PluginSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddonInfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateAddonPackageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertDefaultModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResizeImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkenFanartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendAddToBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendM3uFileToStbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayStreamOnStbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PackagesLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatePackageForKodiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPackageToRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepoLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepoFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepoSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopularReposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DandymediaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloudflareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IptvToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodiLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GithubRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TunisiasatRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeveloperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodeBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XbmctoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YttoolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PelisresolverServersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrlresolverPluginsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmresolverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditServersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PackagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallPythonPackageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertPyoOrPycModuleToPyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FTPWinscpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IpScannerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Putty64ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Putty32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerFileManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeldeVikUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WindowsShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.iconpic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmaddons.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmmenu.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmitems.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 33)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1284, 716)
        Me.SplitContainer1.SplitterDistance = 293
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Button6)
        Me.SplitContainer3.Panel1.Controls.Add(Me.iconpic)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.sectionscmb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.addonslst)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer3.Size = New System.Drawing.Size(293, 716)
        Me.SplitContainer3.SplitterDistance = 633
        Me.SplitContainer3.SplitterWidth = 8
        Me.SplitContainer3.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.ForeColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label8.Location = New System.Drawing.Point(50, 611)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(237, 22)
        Me.Label8.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label7.Location = New System.Drawing.Point(4, 613)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 20)
        Me.Label7.TabIndex = 8
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.Info
        Me.Button6.Location = New System.Drawing.Point(0, 524)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(81, 45)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "x"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'iconpic
        '
        Me.iconpic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.iconpic.BackColor = System.Drawing.Color.DarkSlateGray
        Me.iconpic.Location = New System.Drawing.Point(73, 51)
        Me.iconpic.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.iconpic.Name = "iconpic"
        Me.iconpic.Size = New System.Drawing.Size(93, 72)
        Me.iconpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconpic.TabIndex = 7
        Me.iconpic.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(0, 142)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 42)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Add addon"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'sectionscmb
        '
        Me.sectionscmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.sectionscmb.Dock = System.Windows.Forms.DockStyle.Top
        Me.sectionscmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sectionscmb.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.sectionscmb.FormattingEnabled = True
        Me.sectionscmb.Items.AddRange(New Object() {"Arabic", "Movies", "IPTV", "Music", "Radio", "Netmedia", "Kids", "Sport", "Science", "Asian", "French", "International", "Kodi", "E2iplayer", "TSiplayer"})
        Me.sectionscmb.Location = New System.Drawing.Point(0, 0)
        Me.sectionscmb.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.sectionscmb.Name = "sectionscmb"
        Me.sectionscmb.Size = New System.Drawing.Size(293, 41)
        Me.sectionscmb.TabIndex = 1
        '
        'addonslst
        '
        Me.addonslst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addonslst.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.addonslst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.addonslst.ContextMenuStrip = Me.cmaddons
        Me.addonslst.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addonslst.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.addonslst.FormattingEnabled = True
        Me.addonslst.ItemHeight = 29
        Me.addonslst.Location = New System.Drawing.Point(0, 192)
        Me.addonslst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.addonslst.Name = "addonslst"
        Me.addonslst.Size = New System.Drawing.Size(293, 203)
        Me.addonslst.Sorted = True
        Me.addonslst.TabIndex = 0
        '
        'cmaddons
        '
        Me.cmaddons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchWebToolStripMenuItem})
        Me.cmaddons.Name = "cm"
        Me.cmaddons.Size = New System.Drawing.Size(175, 34)
        '
        'SearchWebToolStripMenuItem
        '
        Me.SearchWebToolStripMenuItem.Name = "SearchWebToolStripMenuItem"
        Me.SearchWebToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.SearchWebToolStripMenuItem.Text = "Search web"
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(150, 34)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(74, 38)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "fanart"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(76, 32)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 38)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "path"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(0, 32)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 38)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "code"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer2.Size = New System.Drawing.Size(985, 716)
        Me.SplitContainer2.SplitterDistance = 324
        Me.SplitContainer2.SplitterWidth = 6
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer4.Panel1.Controls.Add(Me.label2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.menulst)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer4.Size = New System.Drawing.Size(324, 712)
        Me.SplitContainer4.SplitterDistance = 630
        Me.SplitContainer4.SplitterWidth = 8
        Me.SplitContainer4.TabIndex = 0
        '
        'label2
        '
        Me.label2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.SystemColors.Window
        Me.label2.Location = New System.Drawing.Point(0, 474)
        Me.label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.label2.Multiline = True
        Me.label2.Name = "label2"
        Me.label2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.label2.Size = New System.Drawing.Size(324, 156)
        Me.label2.TabIndex = 10
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(33, 5)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 172)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'menulst
        '
        Me.menulst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.menulst.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.menulst.ContextMenuStrip = Me.cmmenu
        Me.menulst.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menulst.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.menulst.FormattingEnabled = True
        Me.menulst.ItemHeight = 29
        Me.menulst.Location = New System.Drawing.Point(4, 188)
        Me.menulst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.menulst.Name = "menulst"
        Me.menulst.Size = New System.Drawing.Size(322, 207)
        Me.menulst.TabIndex = 0
        '
        'cmmenu
        '
        Me.cmmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.BrowseToolStripMenuItem, Me.PlayToolStripMenuItem, Me.OpenSourceToolStripMenuItem1, Me.AssignImageToolStripMenuItem})
        Me.cmmenu.Name = "cm"
        Me.cmmenu.Size = New System.Drawing.Size(220, 154)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(219, 30)
        Me.ToolStripMenuItem2.Text = "Params"
        '
        'BrowseToolStripMenuItem
        '
        Me.BrowseToolStripMenuItem.Name = "BrowseToolStripMenuItem"
        Me.BrowseToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.BrowseToolStripMenuItem.Text = "browse"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.PlayToolStripMenuItem.Text = "play"
        '
        'OpenSourceToolStripMenuItem1
        '
        Me.OpenSourceToolStripMenuItem1.Name = "OpenSourceToolStripMenuItem1"
        Me.OpenSourceToolStripMenuItem1.Size = New System.Drawing.Size(219, 30)
        Me.OpenSourceToolStripMenuItem1.Text = "open source"
        '
        'AssignImageToolStripMenuItem
        '
        Me.AssignImageToolStripMenuItem.Name = "AssignImageToolStripMenuItem"
        Me.AssignImageToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.AssignImageToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.AssignImageToolStripMenuItem.Text = "assign image"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label6.Location = New System.Drawing.Point(27, 52)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Page"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label5.Location = New System.Drawing.Point(27, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Mode"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label4.Location = New System.Drawing.Point(130, 52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 20)
        Me.Label4.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.LemonChiffon
        Me.Label3.Location = New System.Drawing.Point(130, 12)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 20)
        Me.Label3.TabIndex = 4
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer5.Panel1.Controls.Add(Me.statuslbl)
        Me.SplitContainer5.Panel1.Controls.Add(Me.countlbl)
        Me.SplitContainer5.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.forbtn)
        Me.SplitContainer5.Panel1.Controls.Add(Me.prebtn)
        Me.SplitContainer5.Panel1.Controls.Add(Me.counterlbl)
        Me.SplitContainer5.Panel1.Controls.Add(Me.itemslst)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.SplitContainer5.Panel2.Controls.Add(Me.label1)
        Me.SplitContainer5.Size = New System.Drawing.Size(655, 716)
        Me.SplitContainer5.SplitterDistance = 628
        Me.SplitContainer5.SplitterWidth = 8
        Me.SplitContainer5.TabIndex = 0
        '
        'statuslbl
        '
        Me.statuslbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.statuslbl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statuslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statuslbl.ForeColor = System.Drawing.SystemColors.Window
        Me.statuslbl.Location = New System.Drawing.Point(0, 472)
        Me.statuslbl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.statuslbl.Multiline = True
        Me.statuslbl.Name = "statuslbl"
        Me.statuslbl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.statuslbl.Size = New System.Drawing.Size(655, 156)
        Me.statuslbl.TabIndex = 11
        '
        'countlbl
        '
        Me.countlbl.AutoSize = True
        Me.countlbl.ForeColor = System.Drawing.Color.LemonChiffon
        Me.countlbl.Location = New System.Drawing.Point(600, 118)
        Me.countlbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.countlbl.Name = "countlbl"
        Me.countlbl.Size = New System.Drawing.Size(18, 20)
        Me.countlbl.TabIndex = 4
        Me.countlbl.Text = "0"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(254, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(182, 172)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'forbtn
        '
        Me.forbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.forbtn.BackgroundImage = CType(resources.GetObject("forbtn.BackgroundImage"), System.Drawing.Image)
        Me.forbtn.Enabled = False
        Me.forbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.forbtn.ForeColor = System.Drawing.Color.White
        Me.forbtn.Location = New System.Drawing.Point(538, 142)
        Me.forbtn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.forbtn.Name = "forbtn"
        Me.forbtn.Size = New System.Drawing.Size(112, 35)
        Me.forbtn.TabIndex = 4
        Me.forbtn.Text = ">>"
        Me.forbtn.UseVisualStyleBackColor = True
        '
        'prebtn
        '
        Me.prebtn.BackgroundImage = CType(resources.GetObject("prebtn.BackgroundImage"), System.Drawing.Image)
        Me.prebtn.Enabled = False
        Me.prebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prebtn.ForeColor = System.Drawing.Color.White
        Me.prebtn.Location = New System.Drawing.Point(0, 142)
        Me.prebtn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.prebtn.Name = "prebtn"
        Me.prebtn.Size = New System.Drawing.Size(116, 35)
        Me.prebtn.TabIndex = 1
        Me.prebtn.Text = "<<"
        Me.prebtn.UseVisualStyleBackColor = True
        '
        'counterlbl
        '
        Me.counterlbl.AutoSize = True
        Me.counterlbl.ForeColor = System.Drawing.Color.LemonChiffon
        Me.counterlbl.Location = New System.Drawing.Point(4, 106)
        Me.counterlbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.counterlbl.Name = "counterlbl"
        Me.counterlbl.Size = New System.Drawing.Size(18, 20)
        Me.counterlbl.TabIndex = 3
        Me.counterlbl.Text = "1"
        '
        'itemslst
        '
        Me.itemslst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itemslst.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.itemslst.ContextMenuStrip = Me.cmitems
        Me.itemslst.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemslst.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.itemslst.FormattingEnabled = True
        Me.itemslst.ItemHeight = 29
        Me.itemslst.Location = New System.Drawing.Point(0, 188)
        Me.itemslst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.itemslst.Name = "itemslst"
        Me.itemslst.Size = New System.Drawing.Size(653, 207)
        Me.itemslst.TabIndex = 0
        '
        'cmitems
        '
        Me.cmitems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.BrowseToolStripMenuItem1, Me.ToolStripMenuItem1, Me.PlayToolStripMenuItem1, Me.DownloadImageToolStripMenuItem, Me.OpenSourceToolStripMenuItem})
        Me.cmitems.Name = "cm"
        Me.cmitems.Size = New System.Drawing.Size(237, 184)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(236, 30)
        Me.ToolStripMenuItem3.Text = "Params"
        '
        'BrowseToolStripMenuItem1
        '
        Me.BrowseToolStripMenuItem1.Name = "BrowseToolStripMenuItem1"
        Me.BrowseToolStripMenuItem1.Size = New System.Drawing.Size(236, 30)
        Me.BrowseToolStripMenuItem1.Text = "browse"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(236, 30)
        Me.ToolStripMenuItem1.Text = "play with potplayer"
        '
        'PlayToolStripMenuItem1
        '
        Me.PlayToolStripMenuItem1.Name = "PlayToolStripMenuItem1"
        Me.PlayToolStripMenuItem1.Size = New System.Drawing.Size(236, 30)
        Me.PlayToolStripMenuItem1.Text = "play with vlc"
        '
        'DownloadImageToolStripMenuItem
        '
        Me.DownloadImageToolStripMenuItem.Name = "DownloadImageToolStripMenuItem"
        Me.DownloadImageToolStripMenuItem.Size = New System.Drawing.Size(236, 30)
        Me.DownloadImageToolStripMenuItem.Text = "download image"
        '
        'OpenSourceToolStripMenuItem
        '
        Me.OpenSourceToolStripMenuItem.Name = "OpenSourceToolStripMenuItem"
        Me.OpenSourceToolStripMenuItem.Size = New System.Drawing.Size(236, 30)
        Me.OpenSourceToolStripMenuItem.Text = "open source"
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label1.ForeColor = System.Drawing.SystemColors.Info
        Me.label1.Location = New System.Drawing.Point(0, 0)
        Me.label1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.label1.Multiline = True
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(655, 80)
        Me.label1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.AddonToolStripMenuItem, Me.BoxToolStripMenuItem, Me.RepoToolStripMenuItem, Me.DeveloperToolStripMenuItem, Me.SoftwareToolStripMenuItem, Me.ServerToolStripMenuItem, Me.UpdatesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1284, 33)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstallAddonFromArchiveToolStripMenuItem, Me.AddonsFolderToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(69, 29)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'InstallAddonFromArchiveToolStripMenuItem
        '
        Me.InstallAddonFromArchiveToolStripMenuItem.Name = "InstallAddonFromArchiveToolStripMenuItem"
        Me.InstallAddonFromArchiveToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.InstallAddonFromArchiveToolStripMenuItem.Text = "Install addon from archive"
        '
        'AddonsFolderToolStripMenuItem
        '
        Me.AddonsFolderToolStripMenuItem.Name = "AddonsFolderToolStripMenuItem"
        Me.AddonsFolderToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.AddonsFolderToolStripMenuItem.Text = "Addons folder"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AddonToolStripMenuItem
        '
        Me.AddonToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewAddonsToolStripMenuItem, Me.EditAddonToolStripMenuItem, Me.ToolStripMenuItem10, Me.EditDefaultModuleToolStripMenuItem, Me.RemoveAddonToolStripMenuItem, Me.OpenAddonPathToolStripMenuItem, Me.PluginSettingsToolStripMenuItem, Me.AddonInfoToolStripMenuItem1, Me.ShowLogFileToolStripMenuItem, Me.CreateAddonPackageToolStripMenuItem, Me.ConvertDefaultModuleToolStripMenuItem, Me.ResizeImagesToolStripMenuItem, Me.DarkenFanartToolStripMenuItem})
        Me.AddonToolStripMenuItem.Name = "AddonToolStripMenuItem"
        Me.AddonToolStripMenuItem.Size = New System.Drawing.Size(79, 29)
        Me.AddonToolStripMenuItem.Text = "Addon"
        '
        'CreateNewAddonsToolStripMenuItem
        '
        Me.CreateNewAddonsToolStripMenuItem.Name = "CreateNewAddonsToolStripMenuItem"
        Me.CreateNewAddonsToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.CreateNewAddonsToolStripMenuItem.Text = "Create new addon"
        '
        'EditAddonToolStripMenuItem
        '
        Me.EditAddonToolStripMenuItem.Name = "EditAddonToolStripMenuItem"
        Me.EditAddonToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.EditAddonToolStripMenuItem.Text = "Edit addon"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(289, 30)
        Me.ToolStripMenuItem10.Text = "Addon params"
        '
        'EditDefaultModuleToolStripMenuItem
        '
        Me.EditDefaultModuleToolStripMenuItem.Name = "EditDefaultModuleToolStripMenuItem"
        Me.EditDefaultModuleToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.EditDefaultModuleToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.EditDefaultModuleToolStripMenuItem.Text = "Edit default module"
        Me.EditDefaultModuleToolStripMenuItem.Visible = False
        '
        'RemoveAddonToolStripMenuItem
        '
        Me.RemoveAddonToolStripMenuItem.Name = "RemoveAddonToolStripMenuItem"
        Me.RemoveAddonToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.RemoveAddonToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.RemoveAddonToolStripMenuItem.Text = "Remove addon"
        Me.RemoveAddonToolStripMenuItem.Visible = False
        '
        'OpenAddonPathToolStripMenuItem
        '
        Me.OpenAddonPathToolStripMenuItem.Name = "OpenAddonPathToolStripMenuItem"
        Me.OpenAddonPathToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.OpenAddonPathToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.OpenAddonPathToolStripMenuItem.Text = "Open addon path"
        Me.OpenAddonPathToolStripMenuItem.Visible = False
        '
        'PluginSettingsToolStripMenuItem
        '
        Me.PluginSettingsToolStripMenuItem.Name = "PluginSettingsToolStripMenuItem"
        Me.PluginSettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.PluginSettingsToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.PluginSettingsToolStripMenuItem.Text = "Addon settings"
        '
        'AddonInfoToolStripMenuItem1
        '
        Me.AddonInfoToolStripMenuItem1.Name = "AddonInfoToolStripMenuItem1"
        Me.AddonInfoToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AddonInfoToolStripMenuItem1.Size = New System.Drawing.Size(289, 30)
        Me.AddonInfoToolStripMenuItem1.Text = "Addon info"
        '
        'ShowLogFileToolStripMenuItem
        '
        Me.ShowLogFileToolStripMenuItem.Name = "ShowLogFileToolStripMenuItem"
        Me.ShowLogFileToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.ShowLogFileToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ShowLogFileToolStripMenuItem.Text = "New addons  log file"
        Me.ShowLogFileToolStripMenuItem.Visible = False
        '
        'CreateAddonPackageToolStripMenuItem
        '
        Me.CreateAddonPackageToolStripMenuItem.Name = "CreateAddonPackageToolStripMenuItem"
        Me.CreateAddonPackageToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.CreateAddonPackageToolStripMenuItem.Text = "Create addon package"
        '
        'ConvertDefaultModuleToolStripMenuItem
        '
        Me.ConvertDefaultModuleToolStripMenuItem.Name = "ConvertDefaultModuleToolStripMenuItem"
        Me.ConvertDefaultModuleToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ConvertDefaultModuleToolStripMenuItem.Text = "convert default module"
        '
        'ResizeImagesToolStripMenuItem
        '
        Me.ResizeImagesToolStripMenuItem.Name = "ResizeImagesToolStripMenuItem"
        Me.ResizeImagesToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ResizeImagesToolStripMenuItem.Text = "Manage images"
        Me.ResizeImagesToolStripMenuItem.Visible = False
        '
        'DarkenFanartToolStripMenuItem
        '
        Me.DarkenFanartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.DarkenFanartToolStripMenuItem.Name = "DarkenFanartToolStripMenuItem"
        Me.DarkenFanartToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.DarkenFanartToolStripMenuItem.Text = "darken fanart"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(119, 30)
        Me.ToolStripMenuItem12.Text = "40%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(119, 30)
        Me.ToolStripMenuItem13.Text = "60%"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(119, 30)
        Me.ToolStripMenuItem14.Text = "20%"
        '
        'BoxToolStripMenuItem
        '
        Me.BoxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendAddToBoxToolStripMenuItem, Me.SendM3uFileToStbToolStripMenuItem, Me.PlayStreamOnStbToolStripMenuItem, Me.PackagesLogFileToolStripMenuItem})
        Me.BoxToolStripMenuItem.Name = "BoxToolStripMenuItem"
        Me.BoxToolStripMenuItem.Size = New System.Drawing.Size(53, 29)
        Me.BoxToolStripMenuItem.Text = "STB"
        '
        'SendAddToBoxToolStripMenuItem
        '
        Me.SendAddToBoxToolStripMenuItem.Name = "SendAddToBoxToolStripMenuItem"
        Me.SendAddToBoxToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.SendAddToBoxToolStripMenuItem.Text = "STB files manager"
        '
        'SendM3uFileToStbToolStripMenuItem
        '
        Me.SendM3uFileToStbToolStripMenuItem.Name = "SendM3uFileToStbToolStripMenuItem"
        Me.SendM3uFileToStbToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.SendM3uFileToStbToolStripMenuItem.Text = "Send m3u file to stb"
        '
        'PlayStreamOnStbToolStripMenuItem
        '
        Me.PlayStreamOnStbToolStripMenuItem.Name = "PlayStreamOnStbToolStripMenuItem"
        Me.PlayStreamOnStbToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.PlayStreamOnStbToolStripMenuItem.Text = "Play stream on stb"
        '
        'PackagesLogFileToolStripMenuItem
        '
        Me.PackagesLogFileToolStripMenuItem.Name = "PackagesLogFileToolStripMenuItem"
        Me.PackagesLogFileToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.PackagesLogFileToolStripMenuItem.Text = "packages log file"
        Me.PackagesLogFileToolStripMenuItem.Visible = False
        '
        'RepoToolStripMenuItem
        '
        Me.RepoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreatePackageForKodiToolStripMenuItem, Me.AddPackageToRepoToolStripMenuItem, Me.CreateRepoToolStripMenuItem, Me.RepoLogToolStripMenuItem, Me.RepoFolderToolStripMenuItem, Me.RepoSettingsToolStripMenuItem, Me.PopularReposToolStripMenuItem, Me.KodiLogToolStripMenuItem, Me.UpdateRepoToolStripMenuItem, Me.GithubRepoToolStripMenuItem, Me.TunisiasatRepoToolStripMenuItem})
        Me.RepoToolStripMenuItem.Name = "RepoToolStripMenuItem"
        Me.RepoToolStripMenuItem.Size = New System.Drawing.Size(60, 29)
        Me.RepoToolStripMenuItem.Text = "Kodi"
        Me.RepoToolStripMenuItem.Visible = False
        '
        'CreatePackageForKodiToolStripMenuItem
        '
        Me.CreatePackageForKodiToolStripMenuItem.Name = "CreatePackageForKodiToolStripMenuItem"
        Me.CreatePackageForKodiToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.CreatePackageForKodiToolStripMenuItem.Text = "Create package for kodi"
        '
        'AddPackageToRepoToolStripMenuItem
        '
        Me.AddPackageToRepoToolStripMenuItem.Name = "AddPackageToRepoToolStripMenuItem"
        Me.AddPackageToRepoToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.AddPackageToRepoToolStripMenuItem.Text = "Add package to repo"
        '
        'CreateRepoToolStripMenuItem
        '
        Me.CreateRepoToolStripMenuItem.Name = "CreateRepoToolStripMenuItem"
        Me.CreateRepoToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.CreateRepoToolStripMenuItem.Text = "Create repo"
        '
        'RepoLogToolStripMenuItem
        '
        Me.RepoLogToolStripMenuItem.Name = "RepoLogToolStripMenuItem"
        Me.RepoLogToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.RepoLogToolStripMenuItem.Text = "Repo log"
        '
        'RepoFolderToolStripMenuItem
        '
        Me.RepoFolderToolStripMenuItem.Name = "RepoFolderToolStripMenuItem"
        Me.RepoFolderToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.RepoFolderToolStripMenuItem.Text = "Repo folder"
        '
        'RepoSettingsToolStripMenuItem
        '
        Me.RepoSettingsToolStripMenuItem.Name = "RepoSettingsToolStripMenuItem"
        Me.RepoSettingsToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.RepoSettingsToolStripMenuItem.Text = "Repo settings"
        '
        'PopularReposToolStripMenuItem
        '
        Me.PopularReposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DandymediaToolStripMenuItem1, Me.CloudflareToolStripMenuItem, Me.IptvToolsToolStripMenuItem})
        Me.PopularReposToolStripMenuItem.Name = "PopularReposToolStripMenuItem"
        Me.PopularReposToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.PopularReposToolStripMenuItem.Text = "Popular repos"
        '
        'DandymediaToolStripMenuItem1
        '
        Me.DandymediaToolStripMenuItem1.Name = "DandymediaToolStripMenuItem1"
        Me.DandymediaToolStripMenuItem1.Size = New System.Drawing.Size(185, 30)
        Me.DandymediaToolStripMenuItem1.Text = "Dandymedia"
        '
        'CloudflareToolStripMenuItem
        '
        Me.CloudflareToolStripMenuItem.Name = "CloudflareToolStripMenuItem"
        Me.CloudflareToolStripMenuItem.Size = New System.Drawing.Size(185, 30)
        Me.CloudflareToolStripMenuItem.Text = "cloudflare"
        '
        'IptvToolsToolStripMenuItem
        '
        Me.IptvToolsToolStripMenuItem.Name = "IptvToolsToolStripMenuItem"
        Me.IptvToolsToolStripMenuItem.Size = New System.Drawing.Size(185, 30)
        Me.IptvToolsToolStripMenuItem.Text = "iptv tools"
        '
        'KodiLogToolStripMenuItem
        '
        Me.KodiLogToolStripMenuItem.Name = "KodiLogToolStripMenuItem"
        Me.KodiLogToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.KodiLogToolStripMenuItem.Text = "Kodi log"
        '
        'UpdateRepoToolStripMenuItem
        '
        Me.UpdateRepoToolStripMenuItem.Name = "UpdateRepoToolStripMenuItem"
        Me.UpdateRepoToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.UpdateRepoToolStripMenuItem.Text = "Update repo"
        '
        'GithubRepoToolStripMenuItem
        '
        Me.GithubRepoToolStripMenuItem.Name = "GithubRepoToolStripMenuItem"
        Me.GithubRepoToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.GithubRepoToolStripMenuItem.Text = "github repo"
        '
        'TunisiasatRepoToolStripMenuItem
        '
        Me.TunisiasatRepoToolStripMenuItem.Name = "TunisiasatRepoToolStripMenuItem"
        Me.TunisiasatRepoToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.TunisiasatRepoToolStripMenuItem.Text = "tunisiasat repo"
        '
        'DeveloperToolStripMenuItem
        '
        Me.DeveloperToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodeBankToolStripMenuItem, Me.NotebookToolStripMenuItem, Me.XbmctoolToolStripMenuItem, Me.YttoolsToolStripMenuItem, Me.ToolStripMenuItem9, Me.ToolStripMenuItem8, Me.SToolToolStripMenuItem, Me.ScriToolStripMenuItem, Me.PelisresolverServersToolStripMenuItem, Me.UrlresolverPluginsToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.TsmresolverToolStripMenuItem, Me.EditServersToolStripMenuItem, Me.ToolStripMenuItem5, Me.PackagesToolStripMenuItem, Me.TestsToolStripMenuItem, Me.InstallPythonPackageToolStripMenuItem, Me.SampleToolStripMenuItem, Me.ConvertPyoOrPycModuleToPyToolStripMenuItem, Me.WindowsShellToolStripMenuItem})
        Me.DeveloperToolStripMenuItem.Name = "DeveloperToolStripMenuItem"
        Me.DeveloperToolStripMenuItem.Size = New System.Drawing.Size(105, 29)
        Me.DeveloperToolStripMenuItem.Text = "Developer"
        Me.DeveloperToolStripMenuItem.Visible = False
        '
        'CodeBankToolStripMenuItem
        '
        Me.CodeBankToolStripMenuItem.Name = "CodeBankToolStripMenuItem"
        Me.CodeBankToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.CodeBankToolStripMenuItem.Text = "Code bank"
        '
        'NotebookToolStripMenuItem
        '
        Me.NotebookToolStripMenuItem.Name = "NotebookToolStripMenuItem"
        Me.NotebookToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.NotebookToolStripMenuItem.Text = "Notebook"
        '
        'XbmctoolToolStripMenuItem
        '
        Me.XbmctoolToolStripMenuItem.Name = "XbmctoolToolStripMenuItem"
        Me.XbmctoolToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.XbmctoolToolStripMenuItem.Text = "xbmctool"
        '
        'YttoolsToolStripMenuItem
        '
        Me.YttoolsToolStripMenuItem.Name = "YttoolsToolStripMenuItem"
        Me.YttoolsToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.YttoolsToolStripMenuItem.Text = "yttools"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem9.Text = "tstools"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem8.Text = "iTools"
        '
        'SToolToolStripMenuItem
        '
        Me.SToolToolStripMenuItem.Name = "SToolToolStripMenuItem"
        Me.SToolToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.SToolToolStripMenuItem.Text = "sTool"
        '
        'ScriToolStripMenuItem
        '
        Me.ScriToolStripMenuItem.Name = "ScriToolStripMenuItem"
        Me.ScriToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.ScriToolStripMenuItem.Text = "scripts folder"
        '
        'PelisresolverServersToolStripMenuItem
        '
        Me.PelisresolverServersToolStripMenuItem.Name = "PelisresolverServersToolStripMenuItem"
        Me.PelisresolverServersToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.PelisresolverServersToolStripMenuItem.Text = "Pelisresolver servers"
        '
        'UrlresolverPluginsToolStripMenuItem
        '
        Me.UrlresolverPluginsToolStripMenuItem.Name = "UrlresolverPluginsToolStripMenuItem"
        Me.UrlresolverPluginsToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.UrlresolverPluginsToolStripMenuItem.Text = "urlresolver plugins"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem4.Text = "tsresolver hosts"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem6.Text = "urlparser"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem7.Text = "pCommon"
        '
        'TsmresolverToolStripMenuItem
        '
        Me.TsmresolverToolStripMenuItem.Name = "TsmresolverToolStripMenuItem"
        Me.TsmresolverToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.TsmresolverToolStripMenuItem.Text = "tsmresolver"
        '
        'EditServersToolStripMenuItem
        '
        Me.EditServersToolStripMenuItem.Name = "EditServersToolStripMenuItem"
        Me.EditServersToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.EditServersToolStripMenuItem.Text = "servers management"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(350, 30)
        Me.ToolStripMenuItem5.Text = "supported servers"
        '
        'PackagesToolStripMenuItem
        '
        Me.PackagesToolStripMenuItem.Name = "PackagesToolStripMenuItem"
        Me.PackagesToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.PackagesToolStripMenuItem.Text = "Packages"
        '
        'TestsToolStripMenuItem
        '
        Me.TestsToolStripMenuItem.Name = "TestsToolStripMenuItem"
        Me.TestsToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.TestsToolStripMenuItem.Text = "Tests"
        '
        'SampleToolStripMenuItem
        '
        Me.SampleToolStripMenuItem.Name = "SampleToolStripMenuItem"
        Me.SampleToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.SampleToolStripMenuItem.Text = "Samples"
        '
        'InstallPythonPackageToolStripMenuItem
        '
        Me.InstallPythonPackageToolStripMenuItem.Name = "InstallPythonPackageToolStripMenuItem"
        Me.InstallPythonPackageToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.InstallPythonPackageToolStripMenuItem.Text = "Install python package"
        '
        'ConvertPyoOrPycModuleToPyToolStripMenuItem
        '
        Me.ConvertPyoOrPycModuleToPyToolStripMenuItem.Name = "ConvertPyoOrPycModuleToPyToolStripMenuItem"
        Me.ConvertPyoOrPycModuleToPyToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.ConvertPyoOrPycModuleToPyToolStripMenuItem.Text = "Convert pyo or pyc module to py"
        '
        'SoftwareToolStripMenuItem
        '
        Me.SoftwareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FTPWinscpToolStripMenuItem, Me.IpScannerToolStripMenuItem, Me.Putty64ToolStripMenuItem, Me.Putty32ToolStripMenuItem})
        Me.SoftwareToolStripMenuItem.Name = "SoftwareToolStripMenuItem"
        Me.SoftwareToolStripMenuItem.Size = New System.Drawing.Size(94, 29)
        Me.SoftwareToolStripMenuItem.Text = "Software"
        '
        'FTPWinscpToolStripMenuItem
        '
        Me.FTPWinscpToolStripMenuItem.Name = "FTPWinscpToolStripMenuItem"
        Me.FTPWinscpToolStripMenuItem.Size = New System.Drawing.Size(171, 30)
        Me.FTPWinscpToolStripMenuItem.Text = "FTP winscp"
        '
        'IpScannerToolStripMenuItem
        '
        Me.IpScannerToolStripMenuItem.Name = "IpScannerToolStripMenuItem"
        Me.IpScannerToolStripMenuItem.Size = New System.Drawing.Size(171, 30)
        Me.IpScannerToolStripMenuItem.Text = "ip scanner"
        '
        'Putty64ToolStripMenuItem
        '
        Me.Putty64ToolStripMenuItem.Name = "Putty64ToolStripMenuItem"
        Me.Putty64ToolStripMenuItem.Size = New System.Drawing.Size(171, 30)
        Me.Putty64ToolStripMenuItem.Text = "Putty64"
        '
        'Putty32ToolStripMenuItem
        '
        Me.Putty32ToolStripMenuItem.Name = "Putty32ToolStripMenuItem"
        Me.Putty32ToolStripMenuItem.Size = New System.Drawing.Size(171, 30)
        Me.Putty32ToolStripMenuItem.Text = "Putty32"
        '
        'ServerToolStripMenuItem
        '
        Me.ServerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServerFileManagerToolStripMenuItem, Me.TeldeVikUpdatesToolStripMenuItem1})
        Me.ServerToolStripMenuItem.Name = "ServerToolStripMenuItem"
        Me.ServerToolStripMenuItem.Size = New System.Drawing.Size(73, 29)
        Me.ServerToolStripMenuItem.Text = "Server"
        Me.ServerToolStripMenuItem.Visible = False
        '
        'ServerFileManagerToolStripMenuItem
        '
        Me.ServerFileManagerToolStripMenuItem.Enabled = False
        Me.ServerFileManagerToolStripMenuItem.Name = "ServerFileManagerToolStripMenuItem"
        Me.ServerFileManagerToolStripMenuItem.Size = New System.Drawing.Size(236, 30)
        Me.ServerFileManagerToolStripMenuItem.Text = "Server file manager"
        '
        'TeldeVikUpdatesToolStripMenuItem1
        '
        Me.TeldeVikUpdatesToolStripMenuItem1.Name = "TeldeVikUpdatesToolStripMenuItem1"
        Me.TeldeVikUpdatesToolStripMenuItem1.Size = New System.Drawing.Size(236, 30)
        Me.TeldeVikUpdatesToolStripMenuItem1.Text = "TeldeVik updates"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem})
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Size = New System.Drawing.Size(88, 29)
        Me.UpdatesToolStripMenuItem.Text = "updates"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(225, 30)
        Me.CheckForUpdatesToolStripMenuItem.Text = "check for updates"
        '
        'WindowsShellToolStripMenuItem
        '
        Me.WindowsShellToolStripMenuItem.Name = "WindowsShellToolStripMenuItem"
        Me.WindowsShellToolStripMenuItem.Size = New System.Drawing.Size(350, 30)
        Me.WindowsShellToolStripMenuItem.Text = "windows shell"
        '
        'fentaVofrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1284, 749)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "fentaVofrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fentaVo   "
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.iconpic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmaddons.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmmenu.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.Panel2.PerformLayout()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmitems.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
