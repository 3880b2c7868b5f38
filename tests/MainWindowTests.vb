''' <summary>
''' Exercises the main add-on window end to end: each test builds add-on folders on disk, opens the
''' window, and drives it by setting list selections or invoking its private click handlers. It then
''' checks what the window shows, which files it writes and what it stores in Settings. Several
''' tests close the window and reopen it through Restart, so that remembered choices are read back
''' from saved settings rather than from memory. xUnit makes a new instance for each test and calls
''' Dispose afterwards, which resets the shared section and removes the scratch Kodi tree.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Every test that needs a named section uses this one, so Dispose can pass the same name back
    ''' to MakeSection with no add-ons after each test.
    ''' </summary>
    Const Section As String = "Sport"
    ''' <summary>
    ''' Scratch Kodi root under the application's tmp folder; Dispose deletes it recursively if a
    ''' test created it.
    ''' </summary>
    ReadOnly Kodi As String = Path.Combine(AppPath, "tmp", "kodi")

    <Fact>
    Public Sub KodiListsTheKodiAddonsFolder()
        ' The add-on folder sits under addons inside the Kodi root, which is where the Kodi
        ' section looks for add-ons.
        MakeAddon(Path.Combine(Kodi, "addons", "plugin.video.one"), "plugin.video.one")
        ' The window is closed before kodipath changes, so only the fresh instance built by
        ' Restart reads the new path.
        Main().Close()
        Settings.kodipath = Kodi
        Dim frm = Restart()
        frm.sectionscmb.SelectedItem = "Kodi"
        ' Listed sorts the names, so the check does not depend on the order in which folders are
        ' enumerated.
        Assert.Equal({"plugin.video.one"}, Listed(frm))
        ' Listing the Kodi section also writes a params file into each listed add-on's folder.
        Assert.True(File.Exists(Path.Combine(Kodi, "addons", "plugin.video.one", "params")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub SelectingAnAddonShowsItsIconProviderAndVersion()
        ' MakeSection returns the section folder, and each add-on is a subfolder named after it;
        ' icon.png goes into that subfolder.
        Dim dir = MakeSection(Section, "iconic")
        Using b As New Bitmap(16, 16)
            b.Save(Path.Combine(dir, "iconic", "icon.png"), Imaging.ImageFormat.Png)
        End Using
        Dim copy = Path.Combine(AppPath, "tmp", "icons", "iconic.png")
        ' The cached copy is removed first, so the later File.Exists proves that selecting the
        ' add-on copied its icon into tmp\icons.
        File.Delete(copy)
        LinkSection(Section)
        Dim frm = Main(Section)
        frm.addonslst.SelectedItem = "iconic"
        ' The 16 by 16 size matches the bitmap saved above, showing the picture box loaded that
        ' icon.
        Assert.Equal(New Size(16, 16), frm.iconpic.Image.Size)
        Assert.True(File.Exists(copy))
        ' Label7 is checked against the generated add-on's version and Label8 against its
        ' provider.
        Assert.Equal("1.0.0", frm.Label7.Text)
        Assert.Equal("tester", frm.Label8.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub NextStartSelectsTheLastSectionAndAddon()
        MakeSection(Section, "alpha", "beta", "gamma")
        Dim frm = Main(Section)
        ' beta is index 1 among alpha, beta and gamma; closing the window must store both this
        ' selection and the section.
        frm.addonslst.SelectedItem = "beta"
        frm.Close()
        ' Restart builds a new instance without touching the settings, so the selections it shows
        ' can only come from what Close saved.
        frm = Restart()
        Assert.Equal(Section, frm.sectionscmb.SelectedItem)
        Assert.Equal("beta", frm.addonslst.SelectedItem)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SettingsSavesDebugModeAndPythonPathAndTogglesTheDeveloperMenu()
        Dim frm = Main()
        Dim python = Path.Combine(AppPath, "pymodules")
        ' The values reach Settings only through the settings window; Reload rereads the stored
        ' values, which proves they were saved and not just held in memory.
        SetInSettings(frm, True, python)
        Settings.Reload()
        Assert.True(Settings.debugmode)
        Assert.Equal(python, Settings.pythonpath)
        ' The Addon menu follows debug mode, and it changes as soon as the settings window closes,
        ' without a restart.
        Assert.True(frm.AddonToolStripMenuItem.Visible)
        SetInSettings(frm, False, python)
        Settings.Reload()
        Assert.False(Settings.debugmode)
        Assert.False(frm.AddonToolStripMenuItem.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndSavesTheChoices()
        MakeSection(Section, "alpha", "beta")
        Dim frm = Main(Section)
        frm.addonslst.SelectedItem = "beta"
        ' The index is read now, because the exit handler disposes the window.
        Dim sectionIndex = frm.sectionscmb.SelectedIndex
        Click(frm, "ExitToolStripMenuItem_Click")
        Assert.True(frm.IsDisposed)
        Settings.Reload()
        Assert.Equal(sectionIndex, Settings.lastsection_index)
        ' beta is the second of two add-ons, so the saved add-on index must be 1.
        Assert.Equal(1, Settings.lastaddon_index)
    End Sub

    <Fact>
    Public Sub EditedVersionIsWhatTheMainWindowReads()
        MakeSection(Section, "alpha", "beta")
        LinkSection(Section)
        Dim frm = Main(Section)
        frm.addonslst.SelectedItem = "alpha"
        ' Filled in by the callback, which runs while the edit window is open during the menu
        ' click.
        Dim loaded As String = Nothing
        Answer(Sub(f)
                   Dim ed = CType(f, editfrm)
                   loaded = ed.TextBox3.Text
                   ed.TextBox3.Text = "2.5.0"
                   ' Button1 of the edit window writes the new version before the window closes.
                   Click(ed, "Button1_Click")
                   ed.Close()
               End Sub)
        Click(frm, "EditAddonToolStripMenuItem_Click")
        Assert.Equal("1.0.0", loaded)
        ' Moving to another add-on and back forces the window to read alpha's version again rather
        ' than keep the old label.
        frm.addonslst.SelectedItem = "beta"
        frm.addonslst.SelectedItem = "alpha"
        Assert.Equal("2.5.0", frm.Label7.Text)
        ' The private reader is called directly as well, so both the label and getaddonversion
        ' must see the edited file.
        Assert.Equal("2.5.0", CallPrivate(frm, "getaddonversion"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub RemoveAddonDeletesAfterYesOnlyAndRefreshesTheList()
        Dim dir = MakeSection(Section, "alpha", "beta", "gamma")
        Dim frm = Main(Section)
        frm.addonslst.SelectedItem = "alpha"
        ' Answering No to the confirmation must leave the folder in place.
        Answer(Press("No"))
        Click(frm, "Button6_Click")
        Assert.True(Directory.Exists(Path.Combine(dir, "alpha")))
        Answer(Press("Yes"))
        Click(frm, "Button6_Click")
        Assert.False(Directory.Exists(Path.Combine(dir, "alpha")))
        Assert.Equal({"beta", "gamma"}, Listed(frm))
        frm.addonslst.SelectedItem = "beta"
        Answer(Press("Yes"))
        ' The menu item removes in the same way as Button6 and also refreshes the list.
        Click(frm, "RemoveAddonToolStripMenuItem_Click_1")
        Assert.False(Directory.Exists(Path.Combine(dir, "beta")))
        Assert.Equal({"gamma"}, Listed(frm))
        ' With no add-on selected nothing is removed, whatever the answer.
        frm.addonslst.SelectedIndex = -1
        For Each handler In {"Button6_Click", "RemoveAddonToolStripMenuItem_Click_1"}
            ' The answer is stopped after each click, because with nothing selected no question is
            ' asked for it to answer.
            Dim yes = Answer(Press("Yes"))
            Click(frm, handler)
            yes.Stop()
            Assert.True(Directory.Exists(Path.Combine(dir, "gamma")))
            Assert.Equal("No selected addon", frm.statuslbl.Text)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub FanartButtonShowsTheFanartOrSaysThereIsNone()
        Dim dir = MakeSection(Section, "alpha", "beta")
        Using b As New Bitmap(40, 30)
            b.Save(Path.Combine(dir, "alpha", "fanart.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Dim frm = Main(Section, debugmode:=True)
        Dim shown As Size, note As String = Nothing
        Dim look As Action(Of Form) = Sub(f)
                                          Dim fan = CType(f, Form11)
                                          shown = If(fan.PictureBox1.Image Is Nothing, Size.Empty, fan.PictureBox1.Image.Size)
                                          note = fan.Label1.Text
                                          fan.Close()
                                      End Sub
        frm.addonslst.SelectedItem = "alpha"
        Answer(look)
        Click(frm, "Button5_Click")
        ' 40 by 30 is the JPEG saved into alpha's folder above.
        Assert.Equal(New Size(40, 30), shown)
        frm.addonslst.SelectedItem = "beta"
        Answer(look)
        Click(frm, "Button5_Click")
        ' beta has no fanart.jpg, so the fanart window opens with no picture and shows the
        ' no-fanart note.
        Assert.Equal(Size.Empty, shown)
        Assert.Equal("This addon has no fanart", note)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ParamsFileKeepsEditedValues()
        Dim addon = Path.Combine(MakeSection(Section, "alpha"), "alpha")
        Dim params = Path.Combine(addon, "params")
        Dim frm = Main(Section)
        ' Opening the section writes a params file for each add-on; every line after the first
        ' must have the key==value form.
        Dim lines = File.ReadAllLines(params)
        Assert.Contains("section==sport", lines)
        Assert.Contains("subsection==general", lines)
        Assert.All(lines.Skip(1), Sub(l) Assert.Contains("==", l))
        ' Replaces the file with edited values, including keys the defaults lack, to see which of
        ' them survive regeneration.
        File.WriteAllLines(params, {"subsection==kids", "group==old", "version==0.1", "textsize==30", "infobar_color==#ff000000", "baseurl==http://mine.example", "style==list", "autonext==True"})
        ' Rewriting the add-on at version 2.0.0 shows that version is refreshed from the add-on
        ' rather than kept from the file.
        MakeAddon(addon, "alpha", "2.0.0")
        fentaVo.Module2.create_paramsfile(addon, "subsection==general", "group==music", "rating==5", "baseurl==http:/media-addons.example")
        lines = File.ReadAllLines(params)
        ' Worked expectation: subsection, textsize, infobar_color, baseurl, style and autonext
        ' keep the edited values, group takes the passed music, version becomes 2.0.0, and
        ' infobar_forecolor and fanart are added.
        For Each kept In {"subsection==kids", "group==music", "version==2.0.0", "textsize==30", "infobar_color==#ff000000", "infobar_forecolor==#00ffe875", "baseurl==http://mine.example", "style==list", "autonext==True", "fanart==True"}
            Assert.Contains(kept, lines)
        Next
        ' Passing radio instead of general writes the passed subsection, while style still keeps
        ' the edited list.
        fentaVo.Module2.create_paramsfile(addon, "subsection==radio", "group==music", "rating==5", "baseurl==http:/media-addons.example")
        lines = File.ReadAllLines(params)
        Assert.Contains("subsection==radio", lines)
        Assert.Contains("style==list", lines)
        frm.Close()
    End Sub

    ''' <summary>Opens the settings window through the menu, sets debug mode and the python path, and closes it.</summary>
    Private Sub SetInSettings(frm As fentaVofrm, debug As Boolean, python As String)
        Answer(Sub(f)
                   Dim sett = CType(f, settfrm)
                   sett.CheckBox1.Checked = debug
                   sett.TextBox1.Text = python
                   sett.Close()
               End Sub)
        Click(frm, "SettingsToolStripMenuItem_Click")
    End Sub

    ''' <summary>The main window started again as Main starts it, but keeping the settings the last run left.</summary>
    Private Function Restart() As fentaVofrm
        ' Clearing the My.Forms default instance disposes the old window, and the next read
        ' constructs a new one, so its Load runs again against the saved settings.
        fentaVo.My.MyProject.Forms.fentaVofrm = Nothing
        Dim frm = fentaVo.My.MyProject.Forms.fentaVofrm
        frm.Show()
        ' Pumps pending messages, so work queued by showing the window finishes before the test
        ' reads its controls.
        Application.DoEvents()
        Return frm
    End Function

    Private Function Listed(frm As fentaVofrm) As String()
        ' A sorted copy of the list's items, independent of the order in which the window added
        ' them.
        Return frm.addonslst.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test to reset the shared section with no add-ons and remove any Kodi
        ' scratch tree.
        MakeSection(Section)
        If Directory.Exists(Kodi) Then Directory.Delete(Kodi, True)
    End Sub
End Class
