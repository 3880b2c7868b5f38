Public Class StartTests
    ''' <summary>The start section's add-ons get whole params files even though the window lists it while it is being made.</summary>
    <Fact>
    Public Sub StartShowsTheDefaultInstanceAndListsASection()
        MakeSection("Movies", "alpha", "beta")
        Dim arabic = MakeSection("Arabic", "gamma")
        Dim frm = Main("Movies", lastsection:=0)
        Assert.Same(fentaVo.My.MyProject.Forms.fentaVofrm, frm)
        Assert.Equal(File.ReadAllText(Path.Combine(AppPath, "version")).Trim() & " JSmith-ExampleForum", frm.Text)
        Assert.Equal({"alpha", "beta"}, frm.addonslst.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())
        Assert.True(File.Exists(Path.Combine(AppPath, "addons", "movies", "alpha", "params")))
        Dim params = File.ReadAllLines(Path.Combine(arabic, "gamma", "params"))
        Assert.Equal({"##params##", "plugin_title==gamma title", "plugin_id==gamma", "section==arabic"}, params.Take(4))
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartWithAPythonPathThatIsNoFolderNamesItAndShowsNoProItem()
        Dim said As New List(Of String)
        ' The main window is the first new window; the message box comes up while it loads.
        Answer(Sub(main) Return, Noting(said, "OK"))
        Dim frm = Main(python:="nofolder")
        Assert.Equal({Path.Combine(AppPath, "nofolder") & " python path is wrong,fill right path from settings and restart application"}, said)
        Assert.False(frm.PackagesLogFileToolStripMenuItem.Available)
        Assert.False(frm.RepoToolStripMenuItem.Available)
        Assert.False(frm.ServerToolStripMenuItem.Available)
        frm.Close()
    End Sub
End Class
