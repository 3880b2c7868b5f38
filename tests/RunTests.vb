''' <summary>
''' Running an add-on (jobs 18-21), the host jobs that end in a batch, and the rules they rest on.
''' The .bat cannot run here, so a test plays the host: Host() writes tmp\data.json when requestdata
''' shows "Please wait.....", after the handler has deleted the old data file and before it looks
''' for the new one.
''' </summary>
Public Class RunTests
    ''' <summary>
    ''' The window and these tests exchange the request, reply and batch files in the application's
    ''' tmp folder.
    ''' </summary>
    Private Shared Function Tmp(name As String) As String
        Return Path.Combine(AppPath, "tmp", name)
    End Function

    ''' <summary>A JSON list with one object per entry, each opened by a "category" key.</summary>
    Private Shared Function Json(ParamArray entries() As String) As String
        ' Each entry is wrapped in braces after a category key, with single quotes; for example,
        ' Json("'title':'A'") gives [{'category':'c','title':'A'}].
        Return "[" & String.Join(",", entries.Select(Function(e) "{'category':'c'," & e & "}")) & "]"
    End Function

    Private Shared Sub Host(frm As fentaVofrm, json As String)
        ' Declared before the lambda is assigned, so the lambda can remove itself by reference.
        Dim write As EventHandler = Nothing
        write = Sub()
                    ' Only the wait message triggers the write; any other status change leaves the
                    ' handler attached.
                    If frm.statuslbl.Text <> "Please wait....." Then Return
                    ' The handler detaches on first use, so each Host call answers exactly one
                    ' request.
                    RemoveHandler frm.statuslbl.TextChanged, write
                    ' Written at the moment the handler starts waiting, which stands in for the
                    ' output the batch would produce.
                    File.WriteAllText(Tmp("data.json"), json)
                End Sub
        AddHandler frm.statuslbl.TextChanged, write
    End Sub

    ''' <summary>Section "Science" with add-on "alpha", both folder names linked, the add-on selected.</summary>
    Private Shared Function Open() As fentaVofrm
        MakeSection("Science", "alpha")
        LinkSection("Science")
        Dim frm = Main("Science")
        frm.addonslst.SelectedItem = "alpha"
        Return frm
    End Function

    ''' <summary>Calls a handler whose last step starts a .bat, which Mono cannot start.</summary>
    Private Shared Sub ClickToHost(target As Object, handler As String)
        ' Click invokes the handler by reflection, so an error inside it arrives wrapped in
        ' TargetInvocationException. Only a Win32Exception from starting the batch is swallowed;
        ' any other error still fails the test.
        Try
            Click(target, handler)
        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is ComponentModel.Win32Exception
        End Try
    End Sub

    ''' <summary>Lays stubs/standin as the player; returns the log where it notes each start.</summary>
    Private Shared Function Player() As String
        ' Started(log, n) later reads the nth start noted in the returned log.
        Settings.playerpath = Tmp("player.exe")
        Return Standin(Tmp("player.exe"))
    End Function

    <Fact>
    Public Sub OpenAddonWritesTheRequestAndListsTheMenu()
        Dim frm = Open()
        Dim status As New List(Of String)
        ' Every status text is recorded, so the brief Done message can be checked after later
        ' messages replace it.
        AddHandler frm.statuslbl.TextChanged, Sub() status.Add(frm.statuslbl.Text)
        ' The reply is queued before the click, so it is in place when the handler waits.
        Host(frm, Json("'title':'News','mode':'1'", "'title':'Search','mode':'103'"))
        Click(frm, "addonslst_DoubleClick")
        Dim request = "{'csection_id':'Science','caddon_id':'alpha'}"
        Assert.Equal(request, File.ReadAllText(Tmp("param")))
        Assert.Equal(AppPath & "\TeldeVikTools.py 1 " & request, File.ReadAllText(Tmp("args.txt")))
        ' args.txt and data.bat carry the same mode 1 and request; the batch quotes python.exe
        ' under the window's python path.
        Assert.Equal(vbCrLf & """" & frm.pythonpath & "\python.exe"" """ & AppPath & "\TeldeVikTools.py"" '1' '" & request & "' " & vbCrLf, File.ReadAllText(Tmp("data.bat")))
        Assert.Equal({"News", "Search"}, frm.menulst.Items.Cast(Of String).ToArray())
        Assert.Contains("Done ", status)
        ' With an empty reply, the status reports that getting the data failed.
        Host(frm, "")
        Click(frm, "addonslst_DoubleClick")
        Assert.Equal("Failed getting data", frm.statuslbl.Text)
        ' No reply is queued this time, so no data file appears; the status reports no data and
        ' the menu is cleared.
        Click(frm, "addonslst_DoubleClick")
        Assert.Equal("No data found", frm.statuslbl.Text)
        Assert.Empty(frm.menulst.Items)
        ' A Kodi add-on gets the init file in its own folder under kodipath.
        Dim kodi = Tmp("kodi")
        MakeAddon(Path.Combine(kodi, "addons", "plugin.video.kx"), "plugin.video.kx")
        ' The init module is placed in AppPath first; opening a Kodi add-on copies it into that
        ' add-on's own folder.
        File.WriteAllText(Path.Combine(AppPath, "__init__.py"), "")
        frm.kodipath = kodi
        frm.sectionscmb.SelectedItem = "Kodi"
        frm.addonslst.SelectedItem = "plugin.video.kx"
        Click(frm, "addonslst_DoubleClick")
        Assert.True(File.Exists(Path.Combine(kodi, "addons", "plugin.video.kx", "__init__.py")))
        File.Delete(Path.Combine(AppPath, "__init__.py"))
        Directory.Delete(kodi, True)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MenuAndItemsRequestTheirLevelsAndNavigate()
        Dim frm = Open()
        Dim log = Player()
        ' The second entry is mode 0 with a url, which makes it playable.
        Host(frm, Json("'title':'News','mode':'1'", "'title':'Live channel','url':'http://stream.example/live.m3u8','mode':'0'"))
        Click(frm, "addonslst_DoubleClick")
        ' A mode-0 menu entry plays by double-click, with no item selected, and by the menu's play.
        frm.menulst.SelectedIndex = 1
        Click(frm, "menulst_DoubleClick")
        ' Each play adds one start to the log, counted 1 and 2 here and 3 further down.
        Assert.Equal("http://stream.example/live.m3u8", Started(log, 1))
        Click(frm, "PlayToolStripMenuItem_Click")
        Assert.Equal("http://stream.example/live.m3u8", Started(log, 2))
        ' With nothing selected a double-click or the browse button does nothing.
        frm.menulst.SelectedIndex = -1
        Click(frm, "menulst_DoubleClick")
        Click(frm, "itemslst_DoubleClick")
        Click(frm, "chromebtn_Click")
        Assert.Equal("No selected addon", frm.statuslbl.Text)
        frm.menulst.SelectedIndex = 0
        Host(frm, Json("'title':'Cinema','mode':'1'", "'title':'Series','mode':'1'"))
        Click(frm, "menulst_DoubleClick")
        ' param holds the list name and the selected index: file_addons,0 for menu entry 0 here,
        ' and file_items,1 for item 1 below.
        Assert.Equal("file_addons,0", File.ReadAllText(Tmp("param")))
        frm.itemslst.SelectedIndex = 1
        Host(frm, Json("'title':'Film','mode':'0','url':'http://media.example/film.mp4'", "'title':'Find','mode':'103'"))
        Click(frm, "itemslst_DoubleClick")
        Assert.Equal("file_items,1", File.ReadAllText(Tmp("param")))
        Assert.Equal({"Film", "Find"}, frm.itemslst.Items.Cast(Of String).ToArray())
        ' prebtn steps back one level and forbtn steps forward again, restoring Film and Find
        ' without a new reply being queued.
        Click(frm, "prebtn_Click")
        Assert.Equal({"Cinema", "Series"}, frm.itemslst.Items.Cast(Of String).ToArray())
        Click(frm, "forbtn_Click")
        Assert.Equal({"Film", "Find"}, frm.itemslst.Items.Cast(Of String).ToArray())
        frm.itemslst.SelectedIndex = 0
        Click(frm, "itemslst_DoubleClick")
        Assert.Equal("http://media.example/film.mp4", Started(log, 3))
        frm.itemslst.SelectedIndex = 1
        File.Delete(Tmp("param"))
        ' A blank search answer of one space cancels the request, so the deleted param file is not
        ' written again.
        Answer(Type(" "))
        Click(frm, "itemslst_DoubleClick")
        Assert.False(File.Exists(Tmp("param")))
        Answer(Type("matrix"))
        Host(frm, Json("'title':'Matrix','mode':'0'"))
        Click(frm, "itemslst_DoubleClick")
        ' Find is mode 103, so the list name becomes file_items1 and the typed text goes to
        ' xbmc_search.txt.
        Assert.Equal("file_items1,1", File.ReadAllText(Tmp("param")))
        Assert.Equal("matrix", File.ReadAllText(Tmp("xbmc_search.txt")))
        Assert.Equal({"Matrix"}, frm.itemslst.Items.Cast(Of String).ToArray())
        ' Back to the first level and into another entry: >> no longer reaches the Matrix level.
        Click(frm, "prebtn_Click")
        ' Two steps back from the Matrix level reach the Cinema and Series level.
        Click(frm, "prebtn_Click")
        frm.itemslst.SelectedIndex = 0
        Host(frm, Json("'title':'Drama','mode':'1'"))
        Click(frm, "itemslst_DoubleClick")
        ' Opening a new level drops the forward history, so forbtn is disabled and clicking it
        ' leaves Drama in the list.
        Assert.False(frm.forbtn.Enabled)
        Click(frm, "forbtn_Click")
        Assert.Equal({"Drama"}, frm.itemslst.Items.Cast(Of String).ToArray())
        frm.Close()
    End Sub

    <Fact>
    Public Sub ParamsOfAMenuEntryShowInForm6()
        Dim frm = Open()
        Host(frm, Json("'title':'News','url':'http://site.example/news','mode':'1','image':'news.png','page':'2','desc':'latest','extra':'hd'"))
        Click(frm, "addonslst_DoubleClick")
        Dim shown As String() = Nothing
        Answer(Sub(f)
                   Dim p = CType(f, Form6)
                   ' The boxes are read in this order: title, url, mode, image, page, desc, extra.
                   shown = {p.TextBox1.Text, p.TextBox4.Text, p.TextBox2.Text, p.TextBox3.Text, p.TextBox5.Text, p.r2.Text, p.r3.Text}
                   p.Close()
               End Sub)
        Click(frm, "ToolStripMenuItem2_Click")
        ' The unknown key appears in r3 with a leading bar, here as |hd.
        Assert.Equal({"News", "http://site.example/news", "1", "news.png", "2", "latest", "|hd"}, shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PictureIsSavedUnderTheAddonsImgFolder()
        Dim frm = Open()
        Dim img = Path.Combine(AppPath, "addons", "science", "alpha", "img")
        Directory.CreateDirectory(img)
        ' The image URL maps to a file under the folder named by FENTAVO_WEB_ROOT, laid out as
        ' scheme, host and file name.
        Dim served = Path.Combine(Environment.GetEnvironmentVariable("FENTAVO_WEB_ROOT"), "http:", "img.example", "film.gif")
        Directory.CreateDirectory(Path.GetDirectoryName(served))
        Using picture As New Bitmap(8, 8)
            ' A GIF, whose decoder leaves the end of the response unread.
            picture.Save(served, Imaging.ImageFormat.Gif)
        End Using
        ' The url news later becomes the file name that AssignImage writes into img.
        Host(frm, Json("'title':'News','mode':'1','url':'news'"))
        Click(frm, "addonslst_DoubleClick")
        ' Film has no image, while Clip and Trailer share one URL on the same host.
        Host(frm, Json("'title':'Film','mode':'0'", "'title':'Clip','mode':'0','image':'http://img.example/film.gif'", "'title':'Trailer','mode':'0','image':'http://img.example/film.gif'"))
        Click(frm, "menulst_DoubleClick")
        ' Three pictures from one host in a row: each response is closed, so none waits for a connection.
        Dim watch = Diagnostics.Stopwatch.StartNew()
        For Each i In {1, 2, 1}
            frm.itemslst.SelectedIndex = i
        Next
        Assert.InRange(watch.Elapsed.TotalSeconds, 0, 20)
        ' A failed save shows its message in a box: closed here, so the test fails on the file instead of blocking.
        Using boxes As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler boxes.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Visible).ToList().ForEach(Sub(f) f.Close())
            Click(frm, "DownloadImageToolStripMenuItem_Click")
            Assert.True(File.Exists(Path.Combine(img, "0.png")))
            ' The file is deleted so that the double-click below must write it again.
            File.Delete(Path.Combine(img, "0.png"))
            Click(frm, "PictureBox1_DoubleClick")
            Assert.Equal("picture saved as " & AppPath & "/addons/Science/alpha/img/0.png", frm.statuslbl.Text)
            Assert.True(File.Exists(Path.Combine(img, "0.png")))
            Click(frm, "AssignImageToolStripMenuItem_Click")
        End Using
        ' AssignImage stores the picture in img under the menu entry's url, news.
        Assert.True(File.Exists(Path.Combine(img, "news")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub GetjparamsReadsBothRecordForms()
        Dim frm = Main()
        ' One record has category and the other has need_resolve instead; for both, getjparams
        ' puts the title at 1 and the url at 2.
        File.WriteAllText(Tmp("records.json"), "[{'category':'c','title':'A','url':'ua'},{'need_resolve':'1','title':'B','url':'ub'}]")
        frm.readoutputdata(Tmp("records.json"), frm.items_data, frm.itemslst)
        frm.itemslst.SelectedIndex = 1
        Dim p = frm.getjparams(frm.items_data, frm.itemslst)
        Assert.Equal({"B", "ub"}, {p(1), p(2)})
        Assert.Equal("ub", frm.label1.Text)
        ' The first record holds only name and title; the second has a mode, which getjparams
        ' returns at index 3.
        File.WriteAllText(Tmp("records.json"), "[{'name':'Root','title':'Root'},{'category':'c','title':'A','url':'ua','mode':'1'}]")
        frm.readoutputdata(Tmp("records.json"), frm.items_data, frm.itemslst)
        frm.itemslst.SelectedIndex = 1
        p = frm.getjparams(frm.items_data, frm.itemslst)
        Assert.Equal({"A", "ua", "1"}, {p(1), p(2), p(3)})
        frm.itemslst.SelectedIndex = -1
        ' With no selection, getjparams returns Nothing and sets the no-selection status.
        Assert.Null(frm.getjparams(frm.items_data, frm.itemslst))
        Assert.Equal("No selected addon", frm.statuslbl.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HostJobsWriteTheirBatch()
        Dim frm = Open()
        frm.addonslst.SelectedIndex = -1
        ' The old batch is deleted first, so File.Exists shows that nothing was written without a
        ' selection.
        File.Delete(Tmp("convert.bat"))
        Click(frm, "ConvertDefaultModuleToolStripMenuItem_Click")
        Assert.Equal("No selected addon", frm.statuslbl.Text)
        Assert.False(File.Exists(Tmp("convert.bat")))
        frm.addonslst.SelectedItem = "alpha"
        ' ClickToHost is used because each of these handlers ends by starting its batch; the file
        ' is written before that step.
        ClickToHost(frm, "ConvertDefaultModuleToolStripMenuItem_Click")
        Assert.Equal("""" & frm.pythonpath & "\python.exe"" """ & AppPath & "/pymodules/converter.py""  """ & AppPath & "/addons/Science/alpha/default.py"" " & vbCrLf & " pause", File.ReadAllText(Tmp("convert.bat")))
        ' Each darken item writes the same batch with its own factor: 12 gives 0.6, 13 gives 0.4
        ' and 14 gives 0.8.
        For Each d In {("ToolStripMenuItem12", "0.6"), ("ToolStripMenuItem13", "0.4"), ("ToolStripMenuItem14", "0.8")}
            ClickToHost(frm, d.Item1 & "_Click")
            Assert.Equal(vbCrLf & """" & frm.pythonpath & "\python.exe"" """ & AppPath & "\pymodules\darken.py"" '1' """ & AppPath & "\addons\science\alpha\fanart.jpg"" " & d.Item2 & " " & vbCrLf & "pause", File.ReadAllText(Tmp("darken.bat")))
        Next
        ' A URL containing & and % shows the escaping: & becomes ^& and % becomes %% in the batch
        ' line.
        frm.label1.Text = "http://a.example/?q=1&p=50%"
        ClickToHost(frm, "OpenSourceToolStripMenuItem_Click")
        Assert.Equal("""" & frm.pythonpath & "\python.exe"" """ & AppPath & "/pymodules/opensource.py"" 'http://a.example/?q=1^&p=50%%'" & vbCrLf & " pause", File.ReadAllText(Tmp("opensource.bat")))
        frm.label1.Text = "plugin://plugin.video.youtube/play/?video_id=a1"
        ' playtube and updaterepo both write data2.bat in AppPath rather than tmp, and each call
        ' overwrites it.
        CallPrivate(frm, "playtube")
        Assert.StartsWith(vbCrLf & """" & frm.pythonpath & "/python"" """ & AppPath & "/scripts/tube_resolver/plugin.py"" '1' 'plugin://", File.ReadAllText(Path.Combine(AppPath, "data2.bat")))
        CallPrivate(frm, "updaterepo")
        Assert.Equal(vbCrLf & """" & frm.pythonpath & "\python"" """ & AppPath & "\repo\_tools\generate_repo.py""" & vbCrLf & "pause", File.ReadAllText(Path.Combine(AppPath, "data2.bat")))
        ' Worked example: A&B, C becomes A^&B_C and 50% done,now becomes 50%%_done_now in the
        ' batch.
        Settings.reponame = "A&B, C"
        Settings.reposummary = "50% done,now"
        ' Yes answers the confirmation, which comes before the batch is written.
        Answer(Press("Yes"))
        Click(frm, "CreateRepoToolStripMenuItem_Click")
        Assert.Equal(vbCrLf & """" & frm.pythonpath & "\python"" """ & AppPath & "\repo\_tools\configtools.py"" A^&B_C,repository.TeldeVik,1.0.0,repoauthor,50%%_done_now," &
                     "Collection_of_arabic_addons_created_by_TeldeVik_team_for_TeldeVik_and_kodi,http://repo-host.example/TeldeVik/,repo/ " & vbCrLf & "pause", File.ReadAllText(Tmp("data7.bat")))
        Dim labels As New List(Of String)
        File.Delete(Tmp("pip.bat"))
        ' With an empty name, pip shows a prompt and writes no batch; with a name, it writes
        ' pip.bat and reports Done.
        Answer(Sub(f)
                   Dim pip = CType(f, Form17)
                   Click(pip, "Button1_Click")
                   labels.Add(pip.Label1.Text)
                   labels.Add(File.Exists(Tmp("pip.bat")).ToString())
                   pip.TextBox1.Text = "requests"
                   Click(pip, "Button1_Click")
                   labels.Add(pip.Label1.Text)
                   pip.Close()
               End Sub)
        Click(frm, "InstallPythonPackageToolStripMenuItem_Click")
        Assert.Equal({"Enter python package name", "False", "Done: pip install requests"}, labels)
        Assert.Equal(vbCrLf & """" & frm.pythonpath & "\python.exe"" -m pip install requests" & vbCrLf & "pause", File.ReadAllText(Tmp("pip.bat")))
        Dim pyc = Path.Combine(AppPath, "tmp", "mods", "m.pyc")
        Answer(Sub(f)
                   ' uncompyle is called directly with the .pyc path, and the output folder is
                   ' that file's own folder.
                   CType(f, Form18).uncompyle(pyc)
                   labels.Add(CType(f, Form18).Label1.Text)
                   f.Close()
               End Sub)
        Click(frm, "ConvertPyoOrPycModuleToPyToolStripMenuItem_Click")
        Assert.Equal("Done: output in " & Path.GetDirectoryName(pyc), labels.Last())
        Assert.Equal(vbCrLf & """" & frm.pythonpath & "\Scripts\uncompyle6.exe"" -o """ & Path.GetDirectoryName(pyc) & """ """ & pyc & """" & vbCrLf & "pause", File.ReadAllText(Tmp("uncompyle.bat")))
        ' IDLE gets the default module of an add-on under a path with a space as one argument.
        Dim log = Standin(Path.Combine(frm.pythonpath, "Lib", "idlelib", "idle.pyw"))
        Dim kodi = Tmp("ko di")
        MakeAddon(Path.Combine(kodi, "addons", "plugin.video.sp"), "plugin.video.sp")
        frm.kodipath = kodi
        frm.sectionscmb.SelectedItem = "Kodi"
        frm.addonslst.SelectedItem = "plugin.video.sp"
        Click(frm, "EditDefaultModuleToolStripMenuItem_Click")
        ' The whole path, space included, reaches the standin as its first argument.
        Assert.Equal(kodi & "\addons\plugin.video.sp\default.py", Started(log, 1))
        Directory.Delete(kodi, True)
        frm.Close()
    End Sub

    <Fact>
    Public Sub QuoteArgumentKeepsOneArgumentForTheCommandLineParser()
        ' QuoteArgument is shared, so it is called on the type. Nothing gives an empty pair of
        ' quotes, and text with a space is wrapped in quotes. A backslash before a quote is
        ' doubled and the quote is escaped. A trailing backslash is doubled before the closing
        ' quote, and other backslashes are left as they are.
        Dim quote = Function(v As String) CStr(CallPrivate(GetType(fentaVofrm), "QuoteArgument", New Object() {v}))
        Assert.Equal("""""", quote(Nothing))
        Assert.Equal("""a b""", quote("a b"))
        Assert.Equal("""a\\\""b""", quote("a\""b"))
        Assert.Equal("""C:\dir\\""", quote("C:\dir\"))
        Assert.Equal("""\\x\y""", quote("\\x\y"))
    End Sub

    <Fact>
    Public Sub EscapeBatchTextKeepsOneLiteralBatchLine()
        Dim frm = Main()
        ' Nothing gives empty text, & becomes ^&, an existing ^ is doubled as in x^&y giving
        ' x^^^&y, % becomes %%, line breaks are removed, and ( | < > " each get a ^ in front.
        Dim escape = Function(v As String) CStr(CallPrivate(frm, "EscapeBatchText", New Object() {v}))
        Assert.Equal("", escape(Nothing))
        Assert.Equal("a^&b", escape("a&b"))
        Assert.Equal("x^^^&y", escape("x^&y"))
        Assert.Equal("50%%", escape("50%"))
        Assert.Equal("ab", escape("a" & vbCrLf & "b"))
        Assert.Equal("^(1^|2^)^<3^>^""", escape("(1|2)<3>"""))
        frm.Close()
    End Sub
End Class
