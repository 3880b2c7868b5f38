' Designer half of a partial form class that holds the form's shared state and declares its
' controls; the handlers that use them live in the other half of the class. When the form is
' created, the field initializers run before the constructor body. They copy user settings, build
' paths under the application's startup folder, and create empty ArrayLists for addon, menu and
' item data. The constructor then calls InitializeComponent, which creates the WithEvents controls
' so that their Handles clauses take effect. Dispose releases the designer's component container
' before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fentaVofrm

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts True and is never reset here, so any code that reads it will see True until some
    ''' other member of the class changes it.
    ''' </summary>
    Dim first As Boolean = True
    Public downloadurl As String = ""
    ''' <summary>
    ''' The settings values are copied once, when the form is constructed. A later change to
    ''' My.Settings is not seen through these fields unless they are reassigned, and assigning to
    ''' the fields does not update the stored settings.
    ''' </summary>
    Public stbip As String = My.Settings.stbip
    Public stbuser As String = My.Settings.stbuser
    Public stbpass As String = My.Settings.stbpass
    Public pythonpath As String = My.Settings.pythonpath
    Public kodipath As String = My.Settings.kodipath
    ''' <summary>
    ''' Application.StartupPath is the folder that holds the executable. Every path built below sits
    ''' under it, so moving the executable moves the tmp files and the Python module too.
    ''' </summary>
    Public appPath As String = Application.StartupPath
    ''' <summary>
    ''' This field has no As clause. Type inference does not apply to class fields, so it is
    ''' declared as Object and holds the concatenated String. This compiles only with Option Strict
    ''' Off.
    ''' </summary>
    Public data_file = appPath & "\tmp\data.json"
    Public menudata_file = appPath & "\tmp\menudata.json"
    Public pythmodule_path As String = appPath & "\TeldeVikTools.py"
    Public bat_file = appPath & "\tmp\data.bat"
    ''' <summary>
    ''' Defaults to False. Nothing in this part of the class sets it.
    ''' </summary>
    Public debugmode As Boolean = False
    Public playerpath As String = My.Settings.playerpath
    Public notepadpath As String = My.Settings.notepadpath

    ''' <summary>
    ''' This field, menu_data and items_data are untyped ArrayLists created with the form and empty
    ''' at first. Readers must cast each element they take out.
    ''' </summary>
    Public addons_data As New ArrayList


    Public menu_data As New ArrayList

    Public items_data As New ArrayList
    ''' <summary>
    ''' Starts at zero for each new form instance.
    ''' </summary>
    Dim maxcounter As Integer = 0
    Dim find As String = ""
    Public openfile As String = ""
    ''' <summary>
    ''' This field and lastsection_index are restored from settings as Integers. Nothing in this
    ''' part checks them against the number of items in any list.
    ''' </summary>
    Dim lastaddon_index As Integer = My.Settings.lastaddon_index
    Dim lastsection_index As Integer = My.Settings.lastsection_index

    ''' <summary>
    ''' With no type and no initializer, this field is an Object that holds Nothing until it is
    ''' assigned.
    ''' </summary>
    Public sentparams

    ''' <summary>
    ''' Built from appPath at construction, like the other tmp paths, so it is fixed for the life of
    ''' the instance.
    ''' </summary>
    Dim search_file As String = appPath & "\tmp\xbmc_search.txt"
    Public defaultfile As String = ""
    Dim pselecteditems As New ArrayList
    ''' <summary>
    ''' A Visual Basic array bound gives the upper index, so this array has 41 slots, 0 through 40,
    ''' and each starts as Nothing.
    ''' </summary>
    Dim psel(40) As String
    Public form15str As String
    Public logfrmstring As String
    Public archivename As String = ""

    ''' <summary>
    ''' The field initializers above have already run by the time InitializeComponent is called.
    ''' Settings and paths are therefore available to anything that runs while the controls are
    ''' being built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when this is called from a finalizer. The component container is then
        ' left alone, and only the base class cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases, after the components are released, so the form's own handle and base
        ' resources are always freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls. Assigning a
    ''' new control to one of these fields moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents addonslst As System.Windows.Forms.ListBox
    Friend WithEvents itemslst As System.Windows.Forms.ListBox
    Friend WithEvents sectionscmb As System.Windows.Forms.ComboBox
    Friend WithEvents menulst As System.Windows.Forms.ListBox
    Friend WithEvents counterlbl As System.Windows.Forms.Label
    Friend WithEvents prebtn As System.Windows.Forms.Button
    Friend WithEvents forbtn As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallAddonFromArchiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddonInfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewAddonsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditDefaultModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenAddonPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PluginSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmaddons As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmitems As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendAddToBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreatePackageForKodiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddPackageToRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepoLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepoFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepoSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SearchWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Putty64ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Putty32ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditServersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YttoolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PackagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelisresolverServersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSourceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertDefaultModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddonsFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResizeImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Although its name suggests a label, this is a TextBox. Its text can therefore be selected
    ''' and copied at run time.
    ''' </summary>
    Friend WithEvents label2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' statuslbl is also a TextBox, not a Label.
    ''' </summary>
    Friend WithEvents statuslbl As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkenFanartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallPythonPackageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertPyoOrPycModuleToPyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is the last control field. All of them are assigned inside InitializeComponent, which
    ''' the constructor calls.
    ''' </summary>
    Friend WithEvents WindowsShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
