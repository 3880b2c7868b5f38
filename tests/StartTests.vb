Public Class StartTests
    <Fact>
    Public Sub StartShowsTheDefaultInstanceAndListsASection()
        MakeSection("Movies", "alpha", "beta")
        Dim frm = Main("Movies")
        Assert.Same(fentaVo.My.MyProject.Forms.fentaVofrm, frm)
        Assert.Equal(File.ReadAllText(Path.Combine(AppPath, "version")).Trim() & " JSmith-ExampleForum", frm.Text)
        Assert.Equal({"alpha", "beta"}, frm.addonslst.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())
        Assert.True(File.Exists(Path.Combine(AppPath, "addons", "movies", "alpha", "params")))
        frm.Close()
    End Sub
End Class
