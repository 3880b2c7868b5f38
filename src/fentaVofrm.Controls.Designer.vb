Partial Class fentaVofrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BrowseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrowseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeveloperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodeBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XbmctoolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditAddonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopularReposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrlresolverPluginsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents countlbl As System.Windows.Forms.Label
    Friend WithEvents DandymediaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloudflareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IptvToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FTPWinscpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IpScannerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents iconpic As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TsmresolverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents RemoveAddonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents label1 As System.Windows.Forms.TextBox
    Friend WithEvents SendM3uFileToStbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayStreamOnStbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PackagesLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodiLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerFileManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeldeVikUpdatesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GithubRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TunisiasatRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CreateAddonPackageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
