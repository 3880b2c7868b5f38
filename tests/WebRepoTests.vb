''' <summary>
''' Add addon from the index and check for updates against the web stand-in; the packages log and
''' the Kodi repo menus.
''' </summary>
Public Class WebRepoTests
    <Fact>
    Public Sub AddAddonFromTheIndexDownloadsAndInstallsTheChosenZip()
        ' The section folder is made lower case under addons, and LinkSection lets the name Sport
        ' reach it, so that the install and the add-on listing can both find it.
        MakeSection("Sport")
        LinkSection("Sport")
        ' The zip holds one entry under the enigma2 plugin tree; the final assertions expect its
        ' default.py to land under addons/sport/alpha beside the exe.
        Using z As New Ionic.Zip.ZipFile
            z.AddEntry("usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/sport/alpha/default.py", "print 1")
            z.Save(WebFile("http://addons.example/TeldeVik/files/Sport_alpha_1.0.zip"))
        End Using
        ' The index has a movies block and a sport block, with Kickoff TV before Arena Live. The
        ' window is expected to list only the sport names, in the order Arena Live, Kickoff TV.
        File.WriteAllText(WebFile("http://addons.example/TeldeVik/teldevik.xml"),
            "<index><plugins cont=""movies""><plugin name=""film""><url>http://addons.example/TeldeVik/files/Movies_film_1.0.zip</url></plugin></plugins>" &
            "<plugins cont=""sport""><plugin name=""Kickoff TV""><url>http://addons.example/TeldeVik/files/Sport_alpha_1.0.zip</url></plugin>" &
            "<plugin name=""Arena Live""><url>http://addons.example/TeldeVik/files/Sport_zeta_1.0.zip</url></plugin></plugins></index>")
        Dim frm = Main("Sport")
        Dim listed As String() = Nothing
        Dim label As String = Nothing, missing As String = Nothing, crash As String = Nothing
        ' Button1_Click shows Form9 modally, so both installs run inside this answer while the
        ' window is open. The second install goes through Failed, so an exception comes back as
        ' text instead of ending the test, and crash must stay Nothing.
        Answer(Sub(f)
                   Dim w = CType(f, Form9)
                   listed = w.ListBox1.Items.Cast(Of String).ToArray()
                   w.ListBox1.SelectedItem = "Kickoff TV"
                   Click(w, "Button2_Click")
                   label = w.Label1.Text
                   ' Arena Live's zip is not on the server.
                   w.ListBox1.SelectedItem = "Arena Live"
                   crash = Failed(w, "Button2_Click")
                   missing = w.Label1.Text
                   w.Close()
               End Sub)
        ' Click returns only after the answer closes the modal window; the modal loop pumps the
        ' timer ticks that fire the answer.
        Click(frm, "Button1_Click")
        Assert.Equal({"Arena Live", "Kickoff TV"}, listed)
        Assert.Equal("addon installed successfully", label)
        Assert.Null(crash)
        Assert.Contains("404", missing)
        Assert.True(File.Exists(Path.Combine(AppPath, "packages", "Sport_alpha_1.0.zip")))
        Assert.True(File.Exists(Path.Combine(AppPath, "addons", "sport", "alpha", "default.py")))
        Assert.Contains("alpha", frm.addonslst.Items.Cast(Of String))
        ' With no index on the server the window opens and says so.
        File.Delete(WebFile("http://addons.example/TeldeVik/teldevik.xml"))
        ' The timer is kept so that Stop can drop the answer if no window opens, which keeps it
        ' from taking a window in a later test.
        Dim pending = Answer(Sub(f)
                                 label = CType(f, Form9).Label1.Text
                                 f.Close()
                             End Sub)
        crash = Failed(frm, "Button1_Click")
        pending.Stop()
        Assert.Null(crash)
        Assert.Contains("404", label)
        frm.Close()
        ' Removing the package and remaking the empty section leaves no alpha for later tests.
        File.Delete(Path.Combine(AppPath, "packages", "Sport_alpha_1.0.zip"))
        MakeSection("Sport")
    End Sub

    <Fact>
    Public Sub CheckForUpdatesOffersANewerVersionAndSaysWhenThereIsNone()
        Dim url = "http://updates.example/TSplugins/fentaVo/version"
        Dim said As New List(Of String)
        ' The version part is higher than the one in the version file beside the exe, so the
        ' newer-version prompt is expected.
        File.WriteAllText(WebFile(url), "fentaVo_17.3.0_10-10-2019")
        Dim frm = Main("Movies")
        ' Answering Yes starts the update program; that start fails here, so the window stays
        ' open.
        Answer(Noting(said, "Yes"))
        Click(frm, "CheckForUpdatesToolStripMenuItem_Click")
        ' The download runs asynchronously, so Click returns before the prompt; Pump keeps
        ' messages flowing until the status shows the failed start.
        Pump(Function() frm.statuslbl.Text = "unable to open the file")
        Assert.Equal({"New version 17.3.0 is available,install now?"}, said)
        ' updates.exe is not in the test folder: the start failed, so the window stays open.
        Assert.Equal("unable to open the file", frm.statuslbl.Text)
        Assert.False(frm.IsDisposed)

        ' Serving the version file's own text makes the remote and local versions equal, so a box
        ' saying no updates is expected, and it is noted as the second entry.
        File.WriteAllText(WebFile(url), File.ReadAllText(Path.Combine(AppPath, "version")))
        Answer(Noting(said, "OK"))
        Click(frm, "CheckForUpdatesToolStripMenuItem_Click")
        Pump(Function() said.Count = 2)
        Assert.Equal("No updates available", said.Last())
        ' No version file on the server: the error is shown.
        File.Delete(WebFile(url))
        ' No answer is set up because the 404 error is written to statuslbl, not shown in a box.
        Click(frm, "CheckForUpdatesToolStripMenuItem_Click")
        Pump(Function() frm.statuslbl.Text.Contains("404"))
        Assert.Contains("404", frm.statuslbl.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CheckForUpdatesComparesTheVersionThenTheDate()
        ' The version file beside the exe is fentaVo_17.2.0_10-10-2019.
        Dim frm = Main("Movies")
        Dim said As New List(Of String)
        ' With user set, the results are shown in boxes. The answers are taken in the order the
        ' boxes appear; five replies yield four boxes, so one of the last three calls shows none.
        Module1.user = True
        ' Answering No to both prompts keeps the install from starting, so frm is still open at
        ' the end.
        Answer(Noting(said, "No"), Noting(said, "No"), Noting(said, "OK"), Noting(said, "OK"))
        Module1.CheckForUpdates("fentaVo_17.3.0_10-10-2019")
        Module1.CheckForUpdates("fentaVo_17.2.0_11-10-2019")
        Module1.CheckForUpdates("<html>not found</html>")
        Module1.CheckForUpdates("fentaVo_17.2.0_10-10-2019")
        Module1.CheckForUpdates("fentaVo_17.1.0_09-10-2019")
        Assert.Equal({"New version 17.3.0 is available,install now?", "New update 11-10-2019 is available,install now?", "No updates available", "No updates available"}, said)
        ' Dates are day first whatever the machine's culture.
        Dim version = Path.Combine(AppPath, "version")
        Dim before = File.ReadAllText(version)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' Day 25 and day 26 cannot be months. Under en-US, which reads the month first, a
            ' culture-bound parse of these dates would fail, so the prompt proves they are read
            ' day first.
            File.WriteAllText(version, "fentaVo_17.2.0_25-10-2019")
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Answer(Noting(said, "No"))
            Module1.CheckForUpdates("fentaVo_17.2.0_26-10-2019")
            Assert.Equal("New update 26-10-2019 is available,install now?", said.Last())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            File.WriteAllText(version, before)
        End Try
        Assert.False(frm.IsDisposed)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PackagesLogFileShowsNewAddons()
        Dim log = Path.Combine(AppPath, "packages", "new_addons")
        ' The log uses bare LF, and the expected text is identical, so the log window shows the
        ' file unchanged.
        File.WriteAllText(log, "Title: alpha" & vbLf & "version: 1.0.0")
        Dim frm = Main("Movies")
        Dim shown As String = Nothing
        Answer(Sub(f)
                   shown = CType(f, logfrm).r1.Text
                   f.Close()
               End Sub)
        Click(frm, "PackagesLogFileToolStripMenuItem_Click")
        Assert.Equal("Title: alpha" & vbLf & "version: 1.0.0", shown)
        frm.Close()
        File.Delete(log)
    End Sub

    <Fact>
    Public Sub CreatePackageForKodiZipsTheAddonWithItsIdRewritten()
        Dim dir = MakeSection("Arabic", "alpha")
        LinkSection("Arabic")
        ' The packaged default.py is expected to keep this text, followed by CRLF and a start()
        ' call.
        File.WriteAllText(Path.Combine(dir, "alpha", "default.py"), "def start(): pass")
        Dim frm = Main("Arabic")
        frm.addonslst.SelectedItem = "alpha"
        Dim said As New List(Of String)
        Answer(Noting(said, "OK"))
        Click(frm, "CreatePackageForKodiToolStripMenuItem_Click")
        ' The zip name is made of plugin.video., the add-on id, and the version from addon.xml.
        Dim zip = Path.Combine(AppPath, "repo", "packages", "plugin.video.alpha-1.0.0.zip")
        Using z = Ionic.Zip.ZipFile.Read(zip), xml As New MemoryStream, py As New MemoryStream
            z("plugin.video.alpha/addon.xml").Extract(xml)
            z("plugin.video.alpha/default.py").Extract(py)
            Assert.Contains("id=""plugin.video.alpha""", Text.Encoding.UTF8.GetString(xml.ToArray()))
            Assert.EndsWith("pass" & vbCrLf & "start()", Text.Encoding.UTF8.GetString(py.ToArray()))
        End Using
        Assert.StartsWith("Package created", said.Single())
        frm.Close()
        File.Delete(zip)
        Directory.Delete(Path.Combine(AppPath, "repo", "packages", "plugin.video.alpha"), True)
        MakeSection("Arabic")
    End Sub

    <Fact>
    Public Sub AddPackageToRepoCopiesTheKodiAddonLogsItAndWritesTheRepoBatch()
        Dim kodi = Path.Combine(AppPath, "tmp", "kodi")
        MakeAddon(Path.Combine(kodi, "addons", "plugin.video.kx"), "plugin.video.kx")
        Dim frm = Main("Movies")
        ' kodipath points at a temporary folder holding one add-on. The first click, with nothing
        ' selected, prompts and then switches the section, which lists that add-on for the
        ' selection below.
        frm.kodipath = kodi
        Dim said As New List(Of String)
        Answer(Noting(said, "OK"))
        Click(frm, "AddPackageToRepoToolStripMenuItem_Click")
        Assert.Equal("Kodi", frm.sectionscmb.SelectedItem)

        frm.addonslst.SelectedItem = "plugin.video.kx"
        ' Yes goes ahead after the package prompt, and No answers the final repo-updated box; the
        ' first click's prompt is the first of the three noted messages.
        Answer(Noting(said, "Yes"), Noting(said, "No"))
        Click(frm, "AddPackageToRepoToolStripMenuItem_Click")
        Assert.Equal({"Select kodi mode and select addon from the list  first ", "Create package for kodi,Install the package to kodi and if running well adding to repo,contiue ", "Repo is updated,load to server"}, said)
        Assert.True(File.Exists(Path.Combine(AppPath, "repo", "plugin.video.kx", "addon.xml")))
        ' The last lines of newaddons come from addon.xml's name, id, version, provider-name and
        ' description, joined with the platform newline.
        Assert.EndsWith(String.Join(Environment.NewLine, "Title: plugin.video.kx title", "id: plugin.video.kx", "version: 1.0.0", "provider: tester", "description: about plugin.video.kx"),
                        File.ReadAllText(Path.Combine(AppPath, "repo", "newaddons")))
        ' The batch text uses backslash paths and CRLF on every platform.
        Assert.Equal(vbCrLf & """" & Settings.pythonpath & "\python"" """ & AppPath & "\repo\_tools\generate_repo.py""" & vbCrLf & "pause", File.ReadAllText(Path.Combine(AppPath, "data2.bat")))
        frm.Close()
        File.Delete(Path.Combine(AppPath, "repo", "newaddons"))
        File.Delete(Path.Combine(AppPath, "data2.bat"))
        Directory.Delete(Path.Combine(AppPath, "repo", "plugin.video.kx"), True)
        Directory.Delete(kodi, True)
    End Sub

    <Fact>
    Public Sub RepoSettingsFillsTheBoxesAndSavesThemOnClose()
        Dim frm = Main("Movies")
        ' This is set after Main because Main resets every setting to its default.
        Settings.repoid = "repository.test"
        Dim shown As String = Nothing
        ' The settings window fills its boxes from Settings and saves them when it closes, so the
        ' typed version is in Settings once Click returns.
        Answer(Sub(f)
                   Dim w = CType(f, reposett)
                   shown = w.TextBox15.Text
                   w.TextBox16.Text = "2.0.1"
                   w.TextBox13.Text = "MyRepo"
                   w.Close()
               End Sub)
        Click(frm, "RepoSettingsToolStripMenuItem_Click")
        Assert.Equal("repository.test", shown)
        Assert.Equal("2.0.1", Settings.repoversion)
        Assert.Equal("repository.test", Settings.repoid)
        Answer(Press("Yes"))
        Click(frm, "CreateRepoToolStripMenuItem_Click")
        ' CreateRepo writes the saved name, id and version into data7.bat, in that order.
        Assert.Contains("configtools.py"" MyRepo,repository.test,2.0.1,", File.ReadAllText(Path.Combine(AppPath, "tmp", "data7.bat")))
        frm.Close()
    End Sub

    ''' <summary>Where the web stand-in serves this url from.</summary>
    Private Function WebFile(url As String) As String
        Dim p = Environment.GetEnvironmentVariable("FENTAVO_WEB_ROOT") & "/http:/" & url.Substring("http://".Length)
        ' The folder is created here so callers can write the file straight away.
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        Return p
    End Function

    ''' <summary>Pumps messages, so the async download's completion can run, until done or 20 s.</summary>
    Private Sub Pump(done As Func(Of Boolean))
        Dim limit = Now.AddSeconds(20)
        ' The condition is checked before each pump. On timeout the loop ends quietly, and the
        ' caller's assertions report the failure.
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Class
