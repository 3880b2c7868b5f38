''' <summary>
''' Drives the add-on tools of the main window end to end. Each test builds section folders under
''' the application path, opens the main window for a section and opens a tool window through its
''' menu handler with Open. It then fills and clicks that window's controls and checks the files on
''' disk and the main window's add-on list. Open, Install, Section, MakeZip, AppFile and ImageSize
''' are shared by the tests. Open arms a two-second timer that closes unanswered message boxes and
''' rethrows any error raised while the window was driven. Tests that change shared files (package
''' log, notebook, resolver files) keep the old content and put it back in a Finally block, and the
''' Kodi cases point kodipath at tmp\kodi and delete that folder at the end.
''' </summary>
Public Class AddonTests
    ''' <summary>
    ''' The folder inside an STB archive where the box keeps add-ons, one lower-case folder per
    ''' section; STB-format zips here are built under it and Form2's packages are checked against
    ''' it.
    ''' </summary>
    Const StbTree As String = "usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/"

    <Fact>
    Public Sub InstallAddonFromArchiveInBothFormats()
        Section("Sport")
        Dim frm = Main("Sport")
        Dim labels As New List(Of String)
        ' The first archive is in STB format, named Section_addon_version.zip with the add-on
        ' under StbTree; the second is a plain plugin.* folder, so its section is passed to
        ' Install.
        Install(frm, MakeZip("Sport_alpha_1.0.0.zip", StbTree & "sport/alpha/"), labels)
        Install(frm, MakeZip("plugin.video.beta.zip", "plugin.video.beta/"), labels, "Sport")
        ' Both installs must report success, not only one.
        Assert.All(labels, Sub(l) Assert.StartsWith("Archive extracted successfully", l))
        ' Sorted, so the check does not depend on the order in which the list is filled.
        Assert.Equal({"alpha", "plugin.video.beta"}, frm.addonslst.Items.Cast(Of String).OrderBy(Function(s) s))
        frm.Close()
    End Sub

    <Fact>
    Public Sub InstallFromArchiveReportsANameWithoutUnderscoreAndAWrongTreeAsFailed()
        Section("Arabic")
        Dim frm = Main("Arabic")
        Dim labels As New List(Of String)
        ' The name "noscore" has no underscore to split into section and add-on.
        Module2.archivename = MakeZip("noscore.zip", StbTree & "Arabic/noscore/")
        Open(Of zipfrm)(frm, "InstallAddonFromArchiveToolStripMenuItem_Click", Sub(z)
            ' The first click comes before a section is chosen and only checks that choice; the
            ' second click, with "Arabic" selected, reaches the archive itself.
            Click(z, "Button1_Click")
            labels.Add(z.Label2.Text)
            z.ComboBox1.SelectedItem = "Arabic"
            Click(z, "Button1_Click")
            labels.Add(z.Label2.Text)
        End Sub)
        ' The name is well formed, but gamma/ lies at the archive root instead of under StbTree,
        ' so it is the wrong tree.
        Install(frm, MakeZip("Arabic_gamma_1.0.0.zip", "gamma/"), labels)
        Assert.Equal({"No selected section", "Failed to extract archive ", "Failed to extract archive "}, labels)
        ' None of the three attempts may leave an add-on behind.
        Assert.Empty(frm.addonslst.Items)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExtractPathGuardKeepsEntriesInsideTheFolder()
        ' IsInsideFolder is private, so it is called by reflection with addons\tv as the folder.
        Dim inside = Function(entry As String) CBool(CallPrivate(GetType(Module2), "IsInsideFolder", AppFile("addons", "tv"), entry))
        Assert.True(inside("alpha/addon.xml"))
        Assert.False(inside("../evil.txt"))
        ' "tv2" begins with "tv", so a plain string-prefix test on the resolved path would accept
        ' this sibling folder; the guard must reject it.
        Assert.False(inside("../tv2/x.py"))
    End Sub

    <Fact>
    Public Sub CreateNewAddonThenDoneAddsItToTheSection()
        Section("Sport")
        Dim frm = Main("Sport")
        Open(Of newfrm)(frm, "CreateNewAddonsToolStripMenuItem_Click", Sub(n)
            ' TextBox1 gives the add-on id, which becomes the class name and folder name; TextBox6
            ' gives the site that ends up in MAIN_URL.
            n.TextBox1.Text = "mysite"
            n.TextBox6.Text = "http://mysite.example"
            Click(n, "Button2_Click")
            Click(n, "Button3_Click")
        End Sub)
        Assert.Contains("id=""mysite""", File.ReadAllText(AppFile("tmp", "new_addons", "mysite", "addon.xml")))
        Dim code = File.ReadAllText(AppFile("tmp", "new_addons", "mysite", "default.py"))
        Assert.Contains("class mysite(CBaseAddonClass)", code)
        Assert.Contains("self.MAIN_URL = 'http://mysite.example'", code)
        ' The section was selected as "Sport", but the add-on lands in addons\sport in lower case,
        ' with its section written the same way in params.
        Dim params = File.ReadAllLines(AppFile("addons", "sport", "mysite", "params"))
        Assert.Contains("plugin_id==mysite", params)
        Assert.Contains("section==sport", params)
        Assert.Contains("mysite", frm.addonslst.Items.Cast(Of String))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ImportHostAppendsTheStartLinesToTheChosenHost()
        Section("E2iplayer")
        Dim frm = Main("E2iplayer")
        Dim host = AppFile("tmp", "hostexample.py")
        File.WriteAllText(host, "# example host" & vbLf)
        ' Button5 opens a file dialog; the combo box whose text ends in "host" takes the host
        ' file's path before Open is pressed.
        Open(Of newfrm)(frm, "CreateNewAddonsToolStripMenuItem_Click", Sub(n) Open(Of Form)(n, "Button5_Click", Sub(d)
            FindAll(Of ComboBox)(d).First(Function(c) c.Text.EndsWith("host")).Text = host
            Press("Open")(d)
        End Sub))
        ' default.py must be the host file unchanged followed by start.py, and the hostexample.py
        ' file gives the folder hostexample and the add-on name example.
        Assert.Equal("# example host" & vbLf & File.ReadAllText(AppFile("pymodules", "start.py")), File.ReadAllText(AppFile("tmp", "new_addons", "hostexample", "default.py")))
        Assert.Contains("name=""example""", File.ReadAllText(AppFile("tmp", "new_addons", "hostexample", "addon.xml")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub YoutubeAddonChannelsAddedAndRemoved()
        Dim frm = Main("Arabic")
        Dim channels = AppFile("tmp", "new_addons", "mytube", "channels")
        ' Earlier runs could leave channel lines behind, so the file is removed to make the result
        ' depend on this run only.
        If File.Exists(channels) Then File.Delete(channels)
        Open(Of newfrm)(frm, "CreateNewAddonsToolStripMenuItem_Click", Sub(n)
            ' The second add-on type is chosen before Button2 so that Button4 offers the channel
            ' list.
            n.RadioButton2.Checked = True
            n.TextBox1.Text = "mytube"
            Click(n, "Button2_Click")
            Open(Of Form14)(n, "Button4_Click", Sub(c)
                For Each ch In {"One", "Two"}
                    c.TextBox1.Text = ch
                    c.TextBox2.Text = "id" & ch
                    Click(c, "Button1_Click")
                Next
                ' Removing index 0 drops "One;idOne"; Form14 rewrites the file on every add and
                ' remove, so only "Two;idTwo" remains on disk.
                c.ListBox1.SelectedIndex = 0
                Click(c, "Button2_Click")
            End Sub)
        End Sub)
        Assert.Equal({"Two;idTwo"}, File.ReadAllLines(channels))
        frm.Close()
    End Sub

    ''' <summary>Known keys go through the boxes, an unknown key is kept, a line without "==" dropped, a missing key added.</summary>
    <Fact>
    Public Sub AddonParamsAreShownAndWrittenBackKeepingUnknownKeys()
        Dim params = Path.Combine(MakeSection("Movies", "alpha"), "alpha", "params")
        Dim keys = {"textsize==24", "textcolor==#FF0000", "infobar_color==#00FF00", "infobar_forecolor==#000080", "style==list", "fanart==False", "mediatype==music", "downloadimage_by==twisted"}
        ' Header and plugin_id first, then a line without "==", then eight known keys; autonext is
        ' left out on purpose.
        File.WriteAllLines(params, {"##params##", "plugin_id==alpha", "no key here"}.Concat(keys))
        Dim frm = Main("Movies")
        frm.addonslst.SelectedItem = "alpha"
        Dim shown As String = ""
        Open(Of Form16)(frm, "ToolStripMenuItem10_Click", Sub(p)
            ' Nine boxes are read, and the ninth, ComboBox7, is expected to show "False" although
            ' the file has no autonext key.
            shown = String.Join(",", p.ComboBox1.Text, p.ComboBox2.Text, p.ComboBox9.Text, p.ComboBox8.Text, p.ComboBox3.Text, p.ComboBox4.Text, p.ComboBox5.Text, p.ComboBox6.Text, p.ComboBox7.Text)
            p.ComboBox3.Text = "thumbnails"
            Click(p, "Button1_Click")
        End Sub)
        Assert.Equal("24,#FF0000,#00FF00,#000080,list,False,music,twisted,False", shown)
        ' Only style changes, from list to thumbnails; every other key keeps its place, and
        ' autonext==False is added at the end.
        Assert.Equal({"##params##", "plugin_id==alpha"}.Concat(keys.Select(Function(k) k.Replace("list", "thumbnails"))).Concat({"autonext==False"}), File.ReadAllLines(params))
        ' A Kodi add-on's params lie in its own folder under kodipath.
        Dim kodi = Path.Combine(AppPath, "tmp", "kodi", "addons", "plugin.video.kx")
        MakeAddon(kodi, "plugin.video.kx")
        File.WriteAllLines(Path.Combine(kodi, "params"), {"textsize==30"})
        ' Setting kodipath before selecting the Kodi section makes Form16 look in
        ' tmp\kodi\addons\plugin.video.kx.
        frm.kodipath = Path.Combine(AppPath, "tmp", "kodi")
        frm.sectionscmb.SelectedItem = "Kodi"
        frm.addonslst.SelectedItem = "plugin.video.kx"
        Open(Of Form16)(frm, "ToolStripMenuItem10_Click", Sub(p)
            shown = p.ComboBox1.Text
            Click(p, "Button1_Click")
        End Sub)
        Assert.Equal("30", shown)
        ' A one-line params file is written back as ten lines, so the keys it lacked are filled
        ' in.
        Assert.Equal(10, File.ReadAllLines(Path.Combine(kodi, "params")).Length)
        Directory.Delete(frm.kodipath, True)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AddonInfoAndSettingsAreShownAndSaved()
        ' alpha gets a resources\settings.xml, beta only an empty resources folder, and gamma
        ' neither.
        Dim dir = Path.Combine(Section("Movies", "alpha", "beta", "gamma"), "alpha")
        Directory.CreateDirectory(Path.Combine(dir, "resources"))
        File.WriteAllText(Path.Combine(dir, "resources", "settings.xml"), "<settings/>")
        Directory.CreateDirectory(Path.Combine(AppFile("addons", "movies", "beta", "resources")))
        Dim frm = Main("Movies")
        frm.addonslst.SelectedItem = "alpha"
        Dim shown As New List(Of String)
        Dim edited = {"<addon id=""alpha"" version=""2.0.0""/>", "plugin_id==alpha", "<settings><setting id=""x""/></settings>"}
        Open(Of Form3)(frm, "AddonInfoToolStripMenuItem1_Click", Sub(f)
            shown.AddRange({f.r1.Text, f.r2.Text, f.r3.Text})
            f.r1.Text = edited(0) : f.r2.Text = edited(1) : f.r3.Text = edited(2)
            ' Editing all three boxes and clicking the three save buttons must store each one,
            ' which the second open checks.
            Click(f, "Button1_Click")
            Click(f, "Button3_Click")
            Click(f, "Button2_Click")
        End Sub)
        Open(Of Form3)(frm, "PluginSettingsToolStripMenuItem_Click", Sub(f) shown.AddRange({f.r1.Text, f.r2.Text, f.r3.Text}))
        Assert.Contains("version=""1.0.0""", shown(0))
        Assert.Contains("plugin_id==alpha", shown(1))
        Assert.Equal("<settings/>", shown(2))
        ' Entries 3 to 5 come from reopening through the settings menu and must equal the edited
        ' texts exactly.
        Assert.Equal(edited, shown.Skip(3))
        ' Without a settings.xml the note is not saved as one; without a resources folder saving says why.
        For Each addon In {"beta", "gamma"}
            frm.addonslst.SelectedItem = addon
            Open(Of Form3)(frm, "PluginSettingsToolStripMenuItem_Click", Sub(f)
                shown.Add(f.r3.Text)
                ' Saving for gamma raises a message box; Noting records its text in shown and
                ' answers OK.
                If addon = "gamma" Then f.r3.Text = "<settings/>" : Answer(Noting(shown, "OK"))
                Click(f, "Button2_Click")
            End Sub)
        Next
        Assert.False(File.Exists(AppFile("addons", "movies", "beta", "resources", "settings.xml")))
        ' Entries 0 to 5 come from alpha's two opens, so entry 6 is beta's settings box.
        Assert.Equal("Settings.xml is not available", shown(6))
        Assert.Contains("resources", shown.Last())
        ' A Kodi add-on's addon.xml lies under kodipath; its lines, longer than the box is wide, are saved as they were.
        Dim kodi = Path.Combine(AppPath, "tmp", "kodi", "addons", "plugin.video.kx")
        MakeAddon(kodi, "plugin.video.kx")
        Dim lines = File.ReadAllLines(Path.Combine(kodi, "addon.xml"))
        frm.kodipath = Path.Combine(AppPath, "tmp", "kodi")
        frm.sectionscmb.SelectedItem = "Kodi"
        frm.addonslst.SelectedItem = "plugin.video.kx"
        Open(Of Form3)(frm, "AddonInfoToolStripMenuItem1_Click", Sub(f)
            ' The trailing blank is trimmed first, so exactly one new line is added after the last
            ' original line.
            f.r1.Text = f.r1.Text.TrimEnd() & vbLf & "<!-- added -->"
            Click(f, "Button1_Click")
        End Sub)
        Assert.Equal(lines.Concat({"<!-- added -->"}), File.ReadAllLines(Path.Combine(kodi, "addon.xml")))
        Directory.Delete(frm.kodipath, True)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CreateAddonPackageThenInstallItAgain()
        Dim log = AppFile("packages", "new_addons")
        ' Nothing means there was no log before, so the Finally deletes it instead of restoring
        ' it.
        Dim before = If(File.Exists(log), File.ReadAllText(log), Nothing)
        Dim dir = Section("Arabic", "alpha", "beta")
        Dim frm = Main("Arabic")
        frm.addonslst.SelectedItem = "alpha"
        ' A copy from an earlier packaging, which the add-on as it is now replaces.
        MakeAddon(AppFile("packages", "Arabic", "alpha"), "alpha", "0.9.0")
        Dim label As String = ""
        Open(Of Form2)(frm, "CreateAddonPackageToolStripMenuItem_Click", Sub(f)
            Click(f, "Button1_Click")
            label = f.Label1.Text
        End Sub)
        Dim zip = AppFile("packages", "Arabic_alpha_1.0.0.zip")
        Try
            ' "Arabic" + "_" + "alpha" + "_" + "1.0.0" + ".zip", with the section kept in its
            ' shown case.
            Assert.Equal("Package created: Arabic_alpha_1.0.0.zip", label)
            Using z = Ionic.Zip.ZipFile.Read(zip)
                ' Inside the zip the section folder is lower case, arabic, unlike the zip's name.
                Assert.Contains(StbTree & "arabic/alpha/addon.xml", z.EntryFileNames)
            End Using
            Assert.Contains("id: alpha" & Environment.NewLine & "version: 1.0.0", File.ReadAllText(log))
            ' Deleting the installed add-on first makes extractzip1 the only way it can come back
            ' from the package's STB tree.
            Directory.Delete(Path.Combine(dir, "alpha"), True)
            Assert.True(CBool(Module2.extractzip1(zip)))
            Assert.True(File.Exists(Path.Combine(dir, "alpha", "addon.xml")))
            Assert.Contains("alpha", frm.addonslst.Items.Cast(Of String))
        Finally
            ' The packages copy, the zip and the log are shared across runs, so they are cleared
            ' even when an assertion fails.
            Directory.Delete(AppFile("packages", "Arabic"), True)
            File.Delete(zip)
            If before Is Nothing Then File.Delete(log) Else File.WriteAllText(log, before)
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ManageImagesMakesTheE2iplayerIconsAndHost()
        Dim dir = Path.Combine(Section("E2iplayer", "hostdemo"), "hostdemo")
        ' A 64×64 source icon, so each expected size is reached by resizing.
        Using icon As New Bitmap(64, 64)
            icon.Save(Path.Combine(dir, "icon.png"), Imaging.ImageFormat.Png)
        End Using
        File.WriteAllText(Path.Combine(dir, "default.py"), "# demo")
        Dim frm = Main("E2iplayer")
        frm.addonslst.SelectedItem = "hostdemo"
        Click(frm, "ResizeImagesToolStripMenuItem_Click")
        Dim icons = Path.Combine(dir, "IPTVPlayer", "icons")
        ' The sizes 100, 120 and 135 each make a square PlayerSelector icon named demo plus the
        ' size, taken from hostdemo without "host".
        For Each size In {100, 120, 135}
            Assert.Equal(New Size(size, size), ImageSize(Path.Combine(icons, "PlayerSelector", "demo" & size & ".png")))
        Next
        Assert.Equal(New Size(120, 42), ImageSize(Path.Combine(icons, "logos", "demologo.png")))
        ' default.py is copied unchanged as the host file, named after the add-on folder.
        Assert.Equal("# demo", File.ReadAllText(Path.Combine(dir, "IPTVPlayer", "hosts", "hostdemo.py")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub NotebookIsSavedAndShownAgain()
        Dim notebook = AppFile("development", "notebook.txt")
        Dim before = If(File.Exists(notebook), File.ReadAllText(notebook), Nothing)
        Dim frm = Main()
        Dim shown As String = ""
        Try
            ' With no file name set, the notebook menu opens Form10 on development\notebook.txt;
            ' the second open checks that Load shows what Save wrote.
            Open(Of Form10)(frm, "NotebookToolStripMenuItem_Click", Sub(f)
                f.RichTextBox1.Text = "a note"
                Click(f, "Button1_Click")
            End Sub)
            Open(Of Form10)(frm, "NotebookToolStripMenuItem_Click", Sub(f) shown = f.RichTextBox1.Text)
            Assert.Equal("a note", File.ReadAllText(notebook))
            Assert.Equal("a note", shown)
        Finally
            If before Is Nothing Then File.Delete(notebook) Else File.WriteAllText(notebook, before)
            frm.Close()
        End Try
    End Sub

    ''' <summary>Also: closing with unsaved changes asks, and "No" keeps the window open.</summary>
    <Fact>
    Public Sub ServersManagementAddsAServerThatSurvivesSaveAndReload()
        Dim supservers = AppFile("scripts", "script.module.urlresolver", "lib", "urlresolver", "supservers.py")
        Dim resolver = Path.Combine(Path.GetDirectoryName(supservers), "resolver.txt")
        Dim urlparser = AppFile("scripts", "script.module.urlresolver", "lib", "IPTVPlayer", "libs", "urlparser.py")
        Dim parser = File.ReadAllText(urlparser)
        Dim before = File.ReadAllText(supservers)
        Dim hadResolver = File.Exists(resolver)
        Dim frm = Main()
        Dim log = Standin(Path.Combine(frm.pythonpath, "Lib", "idlelib", "idle.pyw"))
        Dim first As New List(Of String), second As New List(Of String)
        Dim stayed As Boolean
        Try
            Open(Of Form8)(frm, "EditServersToolStripMenuItem_Click", Sub(f)
                first.AddRange(f.ListBox1.Items.Cast(Of String))
                f.ComboBox1.Text = "tsresolver"
                f.ComboBox2.Text = "newmod"
                f.ComboBox4.Text = "newhost"
                ' Button3 adds the entry, OK answers its confirmation and Button2 saves the file.
                Click(f, "Button3_Click")
                Answer(Press("OK"))
                Click(f, "Button2_Click")
            End Sub)
            Open(Of Form8)(frm, "EditServersToolStripMenuItem_Click", Sub(f)
                second.AddRange(f.ListBox1.Items.Cast(Of String))
                ' Selecting an entry and clicking Button5 leaves unsaved changes, so the close
                ' that follows asks first.
                f.ListBox1.SelectedIndex = 0
                Click(f, "Button5_Click")
                Answer(Press("No"))
                f.Close()
                Application.DoEvents()
                stayed = f.Visible
                ' "No" answers the box raised by f.Close, which keeps the window open; "Yes" is
                ' kept for the close Open makes once this driver returns.
                Answer(Press("Yes"))
            End Sub)
            Assert.Contains("vidfast,vidfast,urlresolver", first)
            ' The list reads "host,module,resolver" and comes back sorted, so the new entry is
            ' compared after ordering.
            Assert.Equal(first.Concat({"newhost,newmod,tsresolver"}).OrderBy(Function(x) x), second)
            ' supservers.py keeps the entry as host mapped to a module and a resolver list.
            Assert.Contains("""newhost"":[""newmod"",""tsresolver""],", File.ReadAllText(supservers))
            Assert.True(stayed)
            ' pelisresolver modules are edited and made in its servers folder; e2ipresolver's shared parser is kept.
            Open(Of Form8)(frm, "EditServersToolStripMenuItem_Click", Sub(f)
                f.ComboBox1.Text = "pelisresolver"
                f.ComboBox2.Text = "streamup"
                Click(f, "Button7_Click")
                f.ComboBox2.Text = "newserver"
                f.ComboBox4.Text = "newhost"
                Click(f, "Button8_Click_2")
                f.ComboBox1.Text = "e2ipresolver"
                Click(f, "Button8_Click_2")
            End Sub)
            ' For pelisresolver, Button7 opens streamup.py from the servers folder, and that path
            ' is what the program under pythonpath is started with.
            Assert.Equal(AppPath & "\scripts\script.module.urlresolver\lib\urlresolver\servers\streamup.py", Started(log, 1))
            Assert.Contains("newhost", File.ReadAllText(AppFile("scripts", "script.module.urlresolver", "lib", "urlresolver", "servers", "newserver.py")))
            ' The same button for e2ipresolver must leave its urlparser.py exactly as it was.
            Assert.Equal(parser, File.ReadAllText(urlparser))
        Finally
            ' Runs even on failure, so the shared resolver files are back in their old state for
            ' the next run.
            File.Delete(AppFile("scripts", "script.module.urlresolver", "lib", "urlresolver", "servers", "newserver.py"))
            File.WriteAllText(urlparser, parser)
            File.WriteAllText(supservers, before)
            If Not hadResolver Then File.Delete(resolver)
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a window through its handler and drives it; the window is closed afterwards. A message
    ''' box left unanswered for two seconds is closed and fails the test instead of blocking it.
    ''' </summary>
    Private Sub Open(Of T As Form)(target As Object, handler As String, drive As Action(Of T))
        ' Holds the last error from the driver or from the timer; it is rethrown once the click
        ' returns.
        Dim failure As Exception = Nothing
        ' A box is only recorded on the first tick that sees it and closed on the next, so it
        ' stays open for two to four seconds.
        Dim boxes As New HashSet(Of Form)
        Dim guard As New Timer With {.Interval = 2000}
        AddHandler guard.Tick, Sub()
            For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                If boxes.Add(box) Then Continue For
                ' The message is read from the box's private msgbox_text field, so the failure
                ' says which box was left unanswered.
                failure = New Exception("unanswered box: " & box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                box.Close()
            Next
        End Sub
        ' The driver is registered before the click that opens the window, and the Finally closes
        ' the window even when driving throws.
        Answer(Sub(f)
            Try
                drive(CType(f, T))
            Catch ex As Exception
                failure = ex
            Finally
                ' The driver may already have closed or disposed the window itself.
                If Not f.IsDisposed AndAlso f.Visible Then f.Close()
            End Try
        End Sub)
        guard.Start()
        Click(target, handler)
        guard.Stop()
        ' Wraps the error with the window type's name to show which window failed.
        If failure IsNot Nothing Then Throw New Exception("in " & GetType(T).Name, failure)
    End Sub

    ''' <summary>Installs an archive through zipfrm; a section given means the plugin.* format.</summary>
    Private Sub Install(frm As fentaVofrm, archive As String, labels As List(Of String), Optional pluginSection As String = Nothing)
        ' The archive is preset here instead of being picked in a dialog, and cleared afterwards
        ' so that later tests do not inherit it.
        Module2.archivename = archive
        Open(Of zipfrm)(frm, "InstallAddonFromArchiveToolStripMenuItem_Click", Sub(z)
            ' Only the plugin.* format needs the second radio button and a section.
            If pluginSection IsNot Nothing Then z.RadioButton2.Checked = True : z.ComboBox1.SelectedItem = pluginSection
            Click(z, "Button1_Click")
            labels.Add(z.Label2.Text)
        End Sub)
        Module2.archivename = ""
    End Sub

    ''' <summary>MakeSection, with addons\&lt;Section&gt; linked to it for the code that names the folder as shown.</summary>
    Private Function Section(name As String, ParamArray addons() As String) As String
        ' Returns the section folder from MakeSection; the link is only a side effect.
        Dim dir = MakeSection(name, addons)
        LinkSection(name)
        Return dir
    End Function

    ''' <summary>A zip in tmp\ holding an addon.xml in the folder given.</summary>
    Private Function MakeZip(name As String, folder As String) As String
        Dim zipPath = AppFile("tmp", name)
        Using z As New Ionic.Zip.ZipFile
            ' The id is the last folder segment, for example "sport/alpha/" gives alpha, and
            ' version 1.0.0 matches the expected package names.
            z.AddEntry(folder & "addon.xml", "<addon id=""" & folder.TrimEnd("/").Split("/").Last() & """ version=""1.0.0""/>")
            z.Save(zipPath)
        End Using
        Return zipPath
    End Function

    Private Function AppFile(ParamArray parts() As String) As String
        ' The parts are joined first and then placed under AppPath, so callers pass names without
        ' separators.
        Return Path.Combine(AppPath, Path.Combine(parts))
    End Function

    Private Function ImageSize(file As String) As Size
        ' Disposing the image frees the file again so that it can be written or deleted later.
        Using img = Image.FromFile(file)
            Return img.Size
        End Using
    End Function
End Class
