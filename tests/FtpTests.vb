''' <summary>
''' The STB and server jobs (23-25, 27, 28) against the FTP stand-in on 127.0.0.1; the test sets up
''' and checks the server side directly in its root folder.
''' </summary>
Public Class FtpTests
    Private status As String
    Private ReadOnly iptv As String = Ftp("media/hdd/TeldeVik/iptv")

    Private Shared Function Ftp(path As String) As String
        Return IO.Path.Combine(Environment.GetEnvironmentVariable("FENTAVO_FTP_ROOT"), path)
    End Function

    Private Shared Sub Wipe(path As String)
        If Directory.Exists(Ftp(path)) Then Directory.Delete(Ftp(path), True)
    End Sub

    ''' <summary>
    ''' Fills Form15's box fields, presses Connect, keeps the status and closes it. Mono does not
    ''' fire a timer again while its tick runs, so the windows Connect opens get their own Answer.
    ''' </summary>
    Private Function Box(password As String, ParamArray inner() As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   Dim c As Form15 = f
                   c.TextBox1.Text = "127.0.0.1"
                   c.TextBox2.Text = "tester"
                   c.TextBox3.Text = password
                   Dim pending = Answer(inner)
                   Click(c, "Button1_Click")
                   pending.Stop()
                   status = c.Label4.Text
                   If c.Visible Then status &= " (open)"
                   c.Close()
               End Sub
    End Function

    ''' <summary>Types the path into Mono's file dialog (a Form) and presses Open.</summary>
    Private Shared Function Pick(file As String) As Action(Of Form)
        Return Sub(f)
                   Dim label = FindAll(Of Label)(f).First(Function(l) l.Text = "File name:")
                   FindAll(Of ComboBox)(f).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = file
                   Press("Open")(f)
               End Sub
    End Function

    Private Shared Function Names(box As ListBox) As String()
        Return box.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared Sub ServerSettings()
        Settings.serverip = "127.0.0.1"
        Settings.serverhost = "tester"
        Settings.serverpassword = Module1.protectpassword("secret")
    End Sub

    <Fact>
    Public Sub M3uFileChosenInTheDialogLandsInTheBoxIptvFolder()
        Wipe("media")
        Dim frm = Main()
        Dim m3u As String = Path.Combine(AppPath, "tmp", "ftptest.m3u")
        File.WriteAllText(m3u, "#EXTM3U" & vbLf & "#EXTINF:-1,news" & vbLf & "http://127.0.0.1/news" & vbLf)
        Answer(Box("secret", Pick(m3u)))
        Click(frm, "SendM3uFileToStbToolStripMenuItem_Click")
        Assert.Equal("m3u uploaded successfully,open stb TeldeVik/desktop/m3uplayer to watch your m3u (open)", status)
        Assert.Equal(File.ReadAllText(m3u), File.ReadAllText(Path.Combine(iptv, "ftptest.m3u")))
        File.Delete(m3u)
        Wipe("media")
        frm.Close()
    End Sub

    <Fact>
    Public Sub StreamIsAppendedToTheBoxIptvlistAndABlankLinkChangesNothing()
        Wipe("media")
        Directory.CreateDirectory(iptv)
        Dim list As String = Path.Combine(iptv, "iptvlist")
        Dim frm = Main()
        ' A list that cannot be fetched is not replaced by one holding only the new stream.
        Answer(Box("secret", Press("OK"), Type("http://127.0.0.1/live/lost.m3u8")))
        Click(frm, "PlayStreamOnStbToolStripMenuItem_Click")
        Assert.False(File.Exists(list))
        Assert.DoesNotContain("added", status)
        File.WriteAllText(list, "iptv;one;http://127.0.0.1/one")
        Answer(Box("secret", Type("")))
        Click(frm, "PlayStreamOnStbToolStripMenuItem_Click")
        Assert.Equal("stb Connected", status)
        Assert.Equal("iptv;one;http://127.0.0.1/one", File.ReadAllText(list))
        Answer(Box("secret", Type("http://127.0.0.1/live/news.m3u8")))
        Click(frm, "PlayStreamOnStbToolStripMenuItem_Click")
        Assert.StartsWith("Your stream added successfully", status)
        Assert.Equal("iptv;one;http://127.0.0.1/one" & Environment.NewLine & "iptv;news;http://127.0.0.1/live/news.m3u8", File.ReadAllText(list))
        File.Delete(Path.Combine(AppPath, "tmp", "iptvlst"))
        Wipe("media")
        frm.Close()
    End Sub

    <Fact>
    Public Sub StbFilesManagerListsSendsAndRemovesTheSectionAddons()
        Wipe("usr")
        Dim remote As String = Ftp("usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/movies")
        Directory.CreateDirectory(Path.Combine(remote, "old"))
        File.WriteAllText(Path.Combine(remote, "old", "default.py"), "")
        MakeSection("Movies", "alpha")
        Dim frm = Main("Movies")
        frm.addonslst.SelectedItem = "alpha"
        Dim listed, sent, removed As String()
        Dim sentlbl As String = "", removedlbl As String = ""
        Answer(Box("secret", Sub(f)
                          Dim m As Form4 = f
                          listed = Names(m.ListBox1)
                          Click(m, "Button1_Click")
                          sent = Names(m.ListBox1)
                          sentlbl = m.Label2.Text
                          m.ListBox1.SelectedItem = "old"
                          Click(m, "Button2_Click")
                          removed = Names(m.ListBox1)
                          removedlbl = m.Label2.Text
                          m.Close()
                      End Sub))
        Click(frm, "SendAddToBoxToolStripMenuItem_Click")
        Assert.Equal({"old"}, listed)
        Assert.Equal({"alpha", "old"}, sent)
        Assert.Equal("Addon sent", sentlbl)
        Assert.Equal({"alpha"}, removed)
        Assert.Equal("Addon removed", removedlbl)
        Assert.True(File.Exists(Path.Combine(remote, "alpha", "addon.xml")))
        Assert.False(Directory.Exists(Path.Combine(remote, "old")))
        Assert.Equal("connect is successful", status)
        Assert.NotEqual("secret", Settings.stbpass)
        Assert.Equal("secret", Module1.unprotectpassword(Settings.stbpass))
        Wipe("usr")
        frm.Close()
    End Sub

    <Fact>
    Public Sub WrongBoxPasswordReportsTheFailureAndSavesNothing()
        Dim frm = Main()
        Answer(Box("wrong"))
        Click(frm, "SendAddToBoxToolStripMenuItem_Click")
        Assert.StartsWith("connection failed,check box ip,username,password ", status)
        Assert.Contains("530", status)
        Assert.EndsWith(" (open)", status)
        Assert.Equal("", Settings.stbpass)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ServerFileManagerListsUploadsWithStubsAndDeletes()
        Wipe("TeldeVik")
        MakeSection("Movies", "alpha")
        Dim pkg As String = Path.Combine(AppPath, "packages", "Movies_alpha_1.0.0")
        File.WriteAllText(pkg & ".zip", "package")
        File.WriteAllText(pkg & ".txt", "notes")
        Dim frm = Main("Movies")
        ServerSettings()
        Dim local, uploaded, deleted, closed As String()
        Answer(Sub(f)
                   Dim m As Form7 = f
                   local = Names(m.addonslst)
                   m.addonslst.SelectedItem = "Movies_alpha_1.0.0.zip"
                   m.CheckBox1.Checked = True
                   Click(m, "Button1_Click")
                   uploaded = Names(m.serverlst)
                   m.serverlst.SelectedItem = "Movies_alpha_1.0.0.zip"
                   Click(m, "Button2_Click_1")
                   deleted = Names(m.serverlst)
                   Click(m, "Button8_Click")
                   closed = {Failed(m, "Button8_Click"), m.connectlbl.Text}
                   m.Close()
               End Sub)
        Click(frm, "ServerFileManagerToolStripMenuItem_Click")
        ' Disconnecting twice says so and fails nothing; the password is kept encrypted.
        Assert.Equal({Nothing, "disconnected"}, closed)
        Assert.NotEqual("secret", Settings.serverpassword)
        Assert.Equal("secret", Module1.unprotectpassword(Settings.serverpassword))
        Assert.Contains("Movies_alpha_1.0.0.zip", local)
        Assert.Contains("Movies_alpha_1.0.0.txt", local)
        Assert.Equal({"Movies_alpha_1.0.0.txt", "Movies_alpha_1.0.0.zip"}, uploaded)
        For Each stub In {"updated", "top"}
            Assert.Equal("version=1.0", File.ReadAllText(Ftp("TeldeVik/" & stub & "/Movies_alpha_1.0.0.zip")))
            Assert.Equal("notes", File.ReadAllText(Ftp("TeldeVik/" & stub & "/Movies_alpha_1.0.0.txt")))
        Next
        Assert.False(Directory.Exists(Ftp("TeldeVik/new")))
        Assert.Empty(deleted)
        Assert.Empty(Directory.GetFiles(Ftp("TeldeVik/movies")))
        File.Delete(pkg & ".zip")
        File.Delete(pkg & ".txt")
        File.Delete(Path.Combine(AppPath, "packages", "tmp.zip"))
        Wipe("TeldeVik")
        frm.Close()
    End Sub

    <Fact>
    Public Sub ServerFileManagerDownloadsAPackageAndExtractsItIntoTheSection()
        Wipe("TeldeVik")
        MakeSection("Movies")
        LinkSection("Movies")
        Dim tree As String = Path.Combine(AppPath, "tmp", "ftptree")
        MakeAddon(Path.Combine(tree, "beta"), "beta")
        Directory.CreateDirectory(Ftp("TeldeVik/movies"))
        Using zip As New Ionic.Zip.ZipFile
            zip.AddDirectory(tree, "usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/movies")
            zip.Save(Ftp("TeldeVik/movies/Movies_beta_1.0.0.zip"))
        End Using
        Dim frm = Main("Movies")
        ServerSettings()
        Dim selected As String = ""
        Answer(Sub(f)
                   Dim m As Form7 = f
                   m.serverlst.SelectedItem = "Movies_beta_1.0.0.zip"
                   Answer(Sub(z)
                              Click(z, "Button1_Click")
                              z.Close()
                          End Sub)
                   Click(m, "Button4_Click")
                   selected = m.addonslst.SelectedItem
                   m.Close()
               End Sub)
        Click(frm, "ServerFileManagerToolStripMenuItem_Click")
        Assert.Equal("Movies_beta_1.0.0.zip", selected)
        Assert.True(File.Exists(Path.Combine(AppPath, "addons", "movies", "beta", "addon.xml")))
        Assert.Contains("beta", frm.addonslst.Items.Cast(Of String))
        File.Delete(Path.Combine(AppPath, "packages", "Movies_beta_1.0.0.zip"))
        Directory.Delete(tree, True)
        MakeSection("Movies")
        Wipe("TeldeVik")
        frm.Close()
    End Sub

    <Fact>
    Public Sub UpdateRepoListsLocalTodayAndServerFilesAndUploadsRepoAndUpdates()
        Wipe("TeldeVik")
        Directory.CreateDirectory(Ftp("TeldeVik/software_official"))
        File.WriteAllText(Ftp("TeldeVik/software_official/prev_1.0.zip"), "prev")
        Directory.CreateDirectory(Ftp("TeldeVik/repo"))
        Dim repo As String = Path.Combine(AppPath, "repo", "repo")
        File.WriteAllText(Path.Combine(repo, "addons.xml"), "<addons/>")
        File.WriteAllText(Path.Combine(repo, "addons.xml.md5"), "md5")
        Directory.CreateDirectory(Path.Combine(repo, "plugin.video.alpha"))
        File.WriteAllText(Path.Combine(repo, "plugin.video.alpha", "plugin.video.alpha-1.0.0.zip"), "zip")
        Dim updates As String = Path.Combine(AppPath, "tmp", "teldevik", "updates")
        Directory.CreateDirectory(updates)
        File.WriteAllText(Path.Combine(updates, "new_1.1.zip"), "new")
        File.WriteAllText(Path.Combine(updates, "old_0.9.zip"), "old")
        File.SetLastWriteTime(Path.Combine(updates, "old_0.9.zip"), Date.Now.AddDays(-3))
        MakeSection("Movies", "plugin.video.alpha")
        Dim frm = Main("Movies")
        frm.addonslst.SelectedItem = "plugin.video.alpha"
        ServerSettings()
        Settings.teldevikPath = Path.GetDirectoryName(updates)
        Dim local, today, server, uploaded, connection As String()
        Dim log = Standin(Path.Combine(AppPath, "WinSCP.exe"))
        Answer(Sub(f)
                   Dim m As Form12 = f
                   local = Names(m.repolist)
                   today = Names(m.updateslst)
                   server = Names(m.serverlst)
                   Click(m, "Button6_Click")
                   m.updateslst.SelectedItem = "new_1.1.zip"
                   Click(m, "Button3_Click")
                   uploaded = Names(m.serverlst)
                   ' Reconnect while connected, then disconnect twice.
                   Dim box = Answer(Press("OK"))
                   Click(m, "Button9_Click")
                   box.Stop()
                   connection = {m.connectlbl.Text, Nothing, Nothing}
                   Click(m, "Button10_Click")
                   connection(1) = Failed(m, "Button10_Click")
                   connection(2) = m.connectlbl.Text
                   m.TextBox2.Text = "127.0.0.1"
                   m.TextBox3.Text = "tester"
                   m.TextBox1.Text = "secret"
                   Click(m, "Button4_Click")
                   m.Close()
               End Sub)
        Click(frm, "UpdateRepoToolStripMenuItem_Click")
        Assert.Equal({"connected", Nothing, "disconnected"}, connection)
        Assert.Equal("ftp://tester:secret@127.0.0.1", Started(log, 1))
        File.Delete(Path.Combine(AppPath, "WinSCP.exe"))
        Assert.Equal("secret", Module1.unprotectpassword(Settings.serverpassword))
        Assert.NotEqual("secret", Settings.serverpassword)
        Assert.Contains("addons.xml", local)
        Assert.Contains("addons.xml.md5", local)
        Assert.Equal({"new_1.1.zip"}, today)
        Assert.Equal({"prev_1.0.zip"}, server)
        Assert.Equal("<addons/>", File.ReadAllText(Ftp("TeldeVik/repo/addons.xml")))
        Assert.Equal("md5", File.ReadAllText(Ftp("TeldeVik/repo/addons.xml.md5")))
        Assert.Equal("zip", File.ReadAllText(Ftp("TeldeVik/repo/plugin.video.alpha/plugin.video.alpha-1.0.0.zip")))
        Assert.Equal({"new_1.1.zip", "prev_1.0.zip"}, uploaded)
        Assert.Equal("new", File.ReadAllText(Ftp("TeldeVik/software_official/new_1.1.zip")))
        File.Delete(Path.Combine(repo, "addons.xml"))
        File.Delete(Path.Combine(repo, "addons.xml.md5"))
        Directory.Delete(Path.Combine(repo, "plugin.video.alpha"), True)
        Directory.Delete(Path.GetDirectoryName(updates), True)
        MakeSection("Movies")
        Wipe("TeldeVik")
        frm.Close()
    End Sub
End Class
