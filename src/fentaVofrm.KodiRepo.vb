' Menu and button handlers of the main form that act on the addon selected in addonslst, finding
' its folder under kodipath when the section combo reads "Kodi" and under appPath\addons\<section>
' otherwise. They open that folder or its default.py in outside programs, or build a zip package
' from a copy under repo\packages whose addon.xml id gets a "plugin.video." prefix. They can also
' copy the addon into the repo, append its metadata to a log with getinfo and run a generated
' batch file that calls a Python repo script. Other handlers take the param list from getjparams
' for the selected menu or item entry, using index 2 as a link to browse or play, or storing it in
' sentparams before a dialog opens. readoutputdata fills a data list and a list box from a JSON
' file, and readaddondata turns addon.xml attributes into a semicolon string.
Imports System.ComponentModel
Imports System.IO

Partial Public Class fentaVofrm
    Inherits Form

    Private Sub EditDefaultModuleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditDefaultModuleToolStripMenuItem.Click

        Dim defpath As String = ""
        Dim idlepath As String = ""

        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        ' The "Kodi" section keeps addons directly under kodipath\addons, while other sections add
        ' the section name as a folder, e.g. section "Test" and addon "foo" give
        ' appPath\addons\Test\foo\default.py.
        If sectionscmb.Text = "Kodi" Then
            defpath = kodipath + "\addons\" + addonslst.SelectedItem + "\default.py"
        Else
            defpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem + "\default.py"
        End If

        ' The script opens in the IDLE editor found under pythonpath, and a failed start only
        ' changes the status label.
        idlepath = pythonpath & "\Lib\idlelib\idle.pyw"
        Try
            System.Diagnostics.Process.Start(idlepath, QuoteArgument(defpath))
        Catch
            statuslbl.Text = "Unable to open default file"
        End Try

    End Sub

    Private Sub ShowLogFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowLogFileToolStripMenuItem.Click
        ' The setting folder is packages\new_addons under the startup folder, not under appPath.
        Dim setpath As String = Application.StartupPath & "\packages\new_addons"

        Process.Start("notepad++.exe", QuoteArgument(setpath))
    End Sub

    Private Sub OpenAddonPathToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenAddonPathToolStripMenuItem.Click
        Dim addonpath As String = ""

        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        If sectionscmb.Text = "Kodi" Then
            addonpath = kodipath + "\addons\" + addonslst.SelectedItem

        Else
            addonpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem

        End If

        Try
            ' Starting a folder path hands it to the shell, which opens the folder in a file
            ' window.
            System.Diagnostics.Process.Start(addonpath)
        Catch
            statuslbl.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub chromebtn_Click(sender As Object, e As EventArgs)
        Dim url As String
        Dim tparams

        If menulst.SelectedItem IsNot Nothing Then
            tparams = getjparams(menu_data, menulst)
        End If
        ' When both lists have a selection, the items entry wins because it is read second.
        If itemslst.SelectedItem IsNot Nothing Then
            tparams = getjparams(items_data, itemslst)
        End If
        If tparams Is Nothing Then Exit Sub
        url = tparams(2)

        ' Only links starting with "http" are opened, which also takes "https" links.
        If url.StartsWith("http") Then
            ShellExecute(url)
        Else
            statuslbl.Text = "unable to open link"
        End If

    End Sub

    Private Sub vlcbtn_Click(sender As Object, e As EventArgs)
        Dim link As String = Trim(label1.Text)
        ' Links for the YouTube plugin go to playtube; any other link is passed as the only
        ' argument to the program that getplayerexe returns.
        If link.StartsWith("plugin://plugin.video.youtube") Then
            playtube()
        Else
            Try
                Dim playerexe As String = getplayerexe()
                Process.Start(playerexe, link)

            Catch
                statuslbl.Text = "unable to open application"


            End Try
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        If addonslst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' sentparams is set before Form6 is shown modally, so it holds the selected addon's params
        ' for as long as that dialog is open.
        sentparams = getjparams(addons_data, addonslst)

        Dim form = New Form6
        form.ShowDialog()
    End Sub

    Private Sub cmaddons_Click(sender As Object, e As EventArgs) Handles cmaddons.Click

    End Sub

    Private Sub cmitems_Click(sender As Object, e As EventArgs) Handles cmitems.Click

    End Sub

    Private Sub cmmenu_Click(sender As Object, e As EventArgs) Handles cmmenu.Click

    End Sub

    Private Sub SendAddToBoxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendAddToBoxToolStripMenuItem.Click
        statuslbl.Text = "Please wait.."

        ' DoEvents lets the label repaint "Please wait.." before the modal Form15 takes over the
        ' message loop.
        Application.DoEvents()
        Dim frm As New Form15
        frm.ShowDialog()
    End Sub

    Private Sub DownloadAddonFromBoxToolStripMenuItem_Click(sender As Object, e As EventArgs)


        ' The addon is copied from addons\<section> to packages\<section> under the same addon
        ' name before Form2 opens.
        Dim pathin = appPath + "\addons\" + sectionscmb.SelectedItem + "\" + addonslst.SelectedItem
        Dim pathdst = appPath + "\packages\" + sectionscmb.SelectedItem + "\" + addonslst.SelectedItem
        CopyDirectory(pathin, pathdst, False)
        Dim frm As New Form2
        frm.ShowDialog()
    End Sub

    Private Sub FilToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim form = New Form7
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Zips the folder src into the file dst, with every entry placed under the folder name
    ''' realpath inside the archive; returns True after a save and False after showing the error.
    ''' </summary>
    Private Function create_package(src, dst, realpath)

        Try
            Dim fname As String = dst
            Dim path As String = src

            Using zip As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile
                zip.AddDirectory(path, realpath)

                zip.Save(fname)
            End Using
            create_package = True
        Catch ex As Exception
            MsgBox(ex.Message)
            create_package = False
        End Try
    End Function

    Private Sub CreatePackageForKodiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreatePackageForKodiToolStripMenuItem.Click
        If sectionscmb.SelectedItem Is Nothing Or addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        'addon file
        Dim pathin = appPath + "\addons\" + sectionscmb.SelectedItem + "\" + addonslst.SelectedItem
        ' The copy and the zip take the addon name with a "plugin.video." prefix, e.g. addon "foo"
        ' whose getaddonversion is "1.0.2" gives repo\packages\plugin.video.foo and
        ' repo\packages\plugin.video.foo-1.0.2.zip.
        Dim pathdst = appPath + "\repo\packages" + "\" + "plugin.video." + addonslst.SelectedItem
        Dim infile = appPath + "\repo\packages" + "\" + "plugin.video." + addonslst.SelectedItem + "\" + "default.py"

        Dim infile1 = appPath + "\repo\packages" + "\" + "plugin.video." + addonslst.SelectedItem + "\" + "addon.xml"

        Dim filedst = appPath + "\repo\packages" + "\" + "plugin.video." + addonslst.SelectedItem + "-" + getaddonversion() + ".zip"

        ' The copy has to come first, because the edits below change the copied default.py and
        ' addon.xml, not the source ones.
        CopyDirectory(pathin, pathdst, True)

        ' This appends to the copy under repo\packages, not to the addon source, on a line of its
        ' own.
        File.AppendAllText(infile, vbNewLine & "start()")

        Dim fcontent = File.ReadAllText(infile1)
        ' Only the exact text id="foo" becomes id="plugin.video.foo", so the id in addon.xml
        ' matches the folder name used inside the zip.
        fcontent = fcontent.Replace("id=""" + addonslst.SelectedItem + """", "id=""plugin.video." + addonslst.SelectedItem + """")
        File.WriteAllText(infile1, fcontent)
        ' Passing the prefixed name as the archive path puts all files under plugin.video.foo\
        ' inside the zip.
        Dim ret = create_package(pathdst, filedst, "plugin.video." + addonslst.SelectedItem)
        If ret Then
            MsgBox("Package created in fentaVo\repo\packages folder,install to kodi and test,if ok, add to repo")

        End If


    End Sub

    Private Sub RepoSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepoSettingsToolStripMenuItem.Click
        Dim frm As New reposett
        frm.ShowDialog()
    End Sub

    Private Sub AddPackageToRepoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddPackageToRepoToolStripMenuItem.Click

        ' Adding to the repo needs the "Kodi" section; otherwise the combo is switched to it and
        ' the handler stops so the user can pick an addon there.
        If Not sectionscmb.SelectedItem = "Kodi" Then
            MsgBox("Select kodi mode and select addon from the list  first ", MsgBoxStyle.Information)
            sectionscmb.SelectedItem = "Kodi"
            Exit Sub
        End If

        If addonslst.SelectedItem Is Nothing Then
            MsgBox("No selected addon to add ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The source is the addon installed under kodipath, and it is copied into
        ' appPath\repo\<addon>, overwriting files that already exist.
        Dim pathin = kodipath + "\addons\" + addonslst.SelectedItem
        Dim pathdst = appPath + "\repo\" + addonslst.SelectedItem
        Dim askmsg = MsgBox("Create package for kodi,Install the package to kodi and if running well adding to repo,contiue ", MsgBoxStyle.YesNo, "Warning")
        If askmsg = vbNo Then Exit Sub

        If pathdst Is Nothing = True Then
            MsgBox("No select addon", "Warning")
            Exit Sub
        End If
        Try

            My.Computer.FileSystem.CopyDirectory(pathin, pathdst, True)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Order matters: the copy is made, then its metadata is appended to the repo log, then the
        ' repo generator runs, and only after that is the upload dialog Form12 offered.
        getinfo(pathin & "\addon.xml")
        updaterepo()


        askmsg = MsgBox("Repo is updated,load to server", MsgBoxStyle.YesNo, "Warning")
        If askmsg = vbNo Then Exit Sub

        Dim frm As New Form12
        frm.ShowDialog()


    End Sub
    ''' <summary>
    ''' Writes a fresh data2.bat that runs generate_repo.py with the Python under pythonpath, then
    ''' waits for it through ShellandWait.
    ''' </summary>
    Private Sub updaterepo()
        Dim pyner As String = "pause"
        Dim batfile As String = Application.StartupPath & "\data2.bat"
        ' The old batch file is deleted because WriteAllText below appends, so a leftover file
        ' would run its earlier commands again.
        If File.Exists(batfile) Then
            File.Delete(batfile)
        End If
        Dim pythondrive As String = pythonpath & "\python"
        Dim scriptfile = appPath & "\repo\_tools\generate_repo.py"

        ' With pythonpath C:\Py the command line becomes "C:\Py\python"
        ' "<appPath>\repo\_tools\generate_repo.py", and the trailing pause keeps the console open
        ' until a key is pressed.
        Dim datatoadd As String = vbNewLine + """" + pythondrive + """ """ + scriptfile + """" + vbNewLine + pyner

        My.Computer.FileSystem.WriteAllText(batfile, datatoadd, True)
        ShellandWait(batfile)

    End Sub
    ''' <summary>
    ''' Appends a record with title, id, version, provider and description from an addon.xml to the
    ''' repo\newaddons log, creating the log if it is missing; there is no Try here, so a missing
    ''' file or attribute raises to the caller.
    ''' </summary>
    Private Sub getinfo(addonxml)

        Dim outrepofile As String = appPath + "\repo\newaddons"
        Dim doc As New Xml.XmlDocument()

        doc.Load(addonxml)

        Dim nodelist As Xml.XmlNodeList
        ' The absolute path "/addon" matches only a root element named addon, so the loop runs at
        ' most once.
        nodelist = doc.DocumentElement.SelectNodes("/addon")

        Dim addonid As String = ""
        Dim addonname As String = ""
        Dim addonversion As String = ""
        Dim addonprovider As String = ""

        Dim description As String = ""

        '  each node
        For Each node As Xml.XmlNode In nodelist
            addonid = node.Attributes("id").InnerText
            addonname = node.Attributes("name").InnerText
            addonversion = node.Attributes("version").InnerText
            addonprovider = node.Attributes("provider-name").InnerText


        Next

        Dim descnodes As Xml.XmlNodeList
        descnodes = doc.GetElementsByTagName("description")

        ' If there are several description elements, the last one wins, and InnerXml keeps any
        ' markup inside it.
        For i As Integer = 0 To descnodes.Count - 1

            description = descnodes(i).InnerXml

        Next
        Using outfile As StreamWriter = New StreamWriter(outrepofile, True)

            outfile.WriteLine(Environment.NewLine + "********************************************")
            outfile.Write("Title: " + addonname + Environment.NewLine + "id: " + addonid + Environment.NewLine + "version: " + addonversion + Environment.NewLine _
                              + "provider: " + addonprovider + Environment.NewLine + "description: " + description)

        End Using


    End Sub
    Private Sub CreateRepoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateRepoToolStripMenuItem.Click

        Dim askmsg = MsgBox("Fill repo params in settings menu then create repo,continue ", MsgBoxStyle.YesNo, "Warning")
        If askmsg = vbNo Then Exit Sub

        createrepo()
    End Sub
    ''' <summary>
    ''' Builds tmp\data7.bat, which passes the eight repo settings as one comma-separated argument
    ''' to configtools.py, and runs it.
    ''' </summary>
    Sub createrepo()
        Dim pyner As String = "pause"

        Dim batfile As String = Application.StartupPath & "\tmp\data7.bat"
        If File.Exists(batfile) Then
            File.Delete(batfile)
        End If
        Dim pythondrive As String = pythonpath & "\python"
        Dim pathdrive As String = Application.StartupPath.Substring(0, 2)


        Dim scriptfile = appPath & "\repo\_tools\configtools.py"

        Dim datatoadd As String

        ' ", " and "," are replaced inside each field so that the comma stays the only separator
        ' between the eight fields.
        datatoadd = My.Settings.reponame.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.repoid.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.repoversion.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.repoauthor.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.reposummary.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.repodescription.Replace(", ", "_").Replace(",", "_") + "," + My.Settings.repourl + "," + My.Settings.repooutputpath

        ' Spaces become underscores after the join so the whole field list is one argument, e.g.
        ' name "My Repo, v2" becomes "My Repo_v2" and then "My_Repo_v2".
        datatoadd = datatoadd.Replace(" ", "_")
        ' The caret is escaped first so the carets added before & | < > are not doubled, e.g.
        ' "a&b" becomes "a^&b" for cmd.
        For Each special As String In {"^", "&", "|", "<", ">"}
            datatoadd = datatoadd.Replace(special, "^" & special)
        Next
        ' Doubling percent signs keeps the batch interpreter from reading them as variables.
        datatoadd = datatoadd.Replace("%", "%%")
        datatoadd = vbNewLine + """" + pythondrive + """ """ + scriptfile + """ " + datatoadd + " " + vbNewLine + pyner

        'write file  
        My.Computer.FileSystem.WriteAllText(batfile, datatoadd, True)

        ShellandWait(batfile)

    End Sub
    Private Sub RepoLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepoLogToolStripMenuItem.Click
        ' This is the log that getinfo appends to.
        Dim setpath As String = appPath + "\repo\newaddons"

        Process.Start("notepad++.exe", QuoteArgument(setpath))
    End Sub

    Private Sub RepoFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepoFolderToolStripMenuItem.Click
        Dim setpath As String = appPath + "\repo\repo"
        Try
            System.Diagnostics.Process.Start(setpath)
        Catch
            statuslbl.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim form = New Form9
        form.ShowDialog()
    End Sub

    Private Sub BrowseToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BrowseToolStripMenuItem1.Click
        Dim url As String
        Dim tparams

        If itemslst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        If itemslst.SelectedItem IsNot Nothing Then
            tparams = getjparams(items_data, itemslst)
        End If
        ' Index 2 of an item's params holds its link, as in the other browse and play handlers.
        url = tparams(2)

        If url.StartsWith("http") Then
            ShellExecute(url)
        Else
            statuslbl.Text = "unable to open link"
        End If
    End Sub

    Private Sub BrowseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrowseToolStripMenuItem.Click
        Dim url As String = ""
        If menulst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        If menulst.SelectedItem IsNot Nothing Then
            Dim tparams = getjparams(menu_data, menulst)
            url = tparams(2)
        End If

        If url.StartsWith("http") Then
            ShellExecute(url)
        Else
            statuslbl.Text = "unable to open link"
        End If
    End Sub

    Private Sub PlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem.Click
        If menulst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim tparams
        If menulst.SelectedItem IsNot Nothing Then
            tparams = getjparams(menu_data, menulst)

        Else
            statuslbl.Text = "No media file selected"
            Exit Sub
        End If
        ' Menu entries keep the media link at index 2 of the params, as items do.
        Dim murl As String = tparams(2)
        Try

            ' Menu entries play through getplayerexe, and a failed start only sets the status
            ' label.
            Process.Start(getplayerexe, murl)

        Catch
            statuslbl.Text = "unable to open application"


        End Try

    End Sub

    Private Sub PlayToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PlayToolStripMenuItem1.Click
        If itemslst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim murl As String = ""
        If itemslst.SelectedItem IsNot Nothing Then
            Dim tparams = getjparams(items_data, itemslst)
            murl = tparams(2)
        Else
            Exit Sub
        End If

        ' Item entries play through the program from getvlcplayer rather than getplayerexe.
        Dim vlc As String = getvlcplayer()

        Process.Start(vlc, murl)

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If itemslst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Same as the addon version, with the selected item's params in sentparams while Form6 is
        ' open.
        sentparams = getjparams(items_data, itemslst)

        Dim form = New Form6
        form.ShowDialog()
    End Sub

    Private Sub cmmenu_Opening(sender As Object, e As CancelEventArgs) Handles cmmenu.Opening

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If menulst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Same again, with the selected menu entry's params.
        sentparams = getjparams(menu_data, menulst)

        Dim form = New Form6
        form.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns "id;name;provider;version" from the addon element of the selected addon's addon.xml,
    ''' e.g. "plugin.video.foo;Foo;me;1.0.2"; any failure, such as a missing file or attribute,
    ''' returns ";" instead.
    ''' </summary>
    Private Function readaddondata()

        Try
            Dim current_addon As Xml.XmlElement
            Dim doc As Xml.XmlDocument

            Dim id As String
            Dim addonname As String
            Dim addversion As String
            Dim addonprovider As String
            Dim nodex As Xml.XmlNodeList

            Dim addondatatomem As String
            Dim addonpath As String = ""

            If sectionscmb.Text = "Kodi" Then
                addonpath = kodipath + "\addons\" + addonslst.SelectedItem
            Else
                addonpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem
            End If
            Dim addonxml = addonpath + "\addon.xml"


            doc = New Xml.XmlDocument

            'loads the XML file
            doc.Load(addonxml)

            ' GetElementsByTagName finds addon elements at any depth, and the last one read sets
            ' the values.
            nodex = doc.GetElementsByTagName("addon")
            id = ""
            addonname = ""
            addonprovider = ""
            addversion = ""
            For Each current_addon In nodex

                id = current_addon.Attributes("id").Value
                addonname = current_addon.Attributes("name").Value
                addonprovider = current_addon.Attributes("provider-name").Value
                addversion = current_addon.Attributes("version").Value

            Next

            addondatatomem = id & ";" & addonname & ";" & addonprovider & ";" & addversion
            readaddondata = addondatatomem
        Catch
            readaddondata = ";" 'return values

        End Try

    End Function
    ''' <summary>
    ''' Clears data, fills it with one "category;key;value" string per JSON value and adds each
    ''' cleaned title to a list box; it always returns Nothing, so callers use data and the list
    ''' box.
    ''' </summary>
    Public Function readoutputdata(oparamfile As String, data As ArrayList, box As ListBox)

        Dim itmbox As ListBox = Nothing
        data.Clear()
        ' Titles from the addons list go to menulst and those from the menu list go to itemslst,
        ' while itemslst refills itself.
        If box Is addonslst Then
            menulst.Items.Clear()

            itmbox = menulst   'for add data to main list
        End If
        If box Is menulst Then
            itemslst.Items.Clear()
            itmbox = itemslst
        End If
        If box Is itemslst Then
            itemslst.Items.Clear()
            itmbox = itemslst
        End If
        Try
            Dim jsonstr = File.ReadAllText(oparamfile)

            Dim reader As New Newtonsoft.Json.JsonTextReader(New StringReader(jsonstr))

            Dim category As Integer = -1
            Dim categoryupdt As String
            Dim needresolve As Boolean = False
            Dim foundcategory As Boolean = False

            While reader.Read()

                Dim key As String
                Dim value As String
                If Not reader.Value Is Nothing Then
                    ' The key is the part of the token path after the first dot, e.g. "[3].title"
                    ' gives "title"; a path with no dot throws, which the Catch below reports.
                    key = reader.Path.Split(".")(1)
                    value = reader.Value.ToString()
                    ' A property-name token has its own name as its value, so this skips it and
                    ' keeps only real values.
                    If key = value Then
                        Continue While
                    End If

                    If key = "category" Then
                        category = category + 1
                    End If
                    If key = "need_resolve" Then

                        needresolve = True
                    End If
                    If key = "title" Then
                        ' A title after a need_resolve key also starts a new category, so entries
                        ' without a category key still get their own number.
                        If needresolve = True Then

                            category = category + 1
                            needresolve = False
                        End If
                        ' The title is cleaned before it is both listed and stored in data.
                        value = cleancolor(value)

                        itmbox.Items.Add(value)
                    End If

                    ' Str puts a leading space before numbers that are not negative, so category 0
                    ' with title "Foo" is stored as " 0;title;Foo", while values before any
                    ' category get "-1".
                    categoryupdt = Str(category) + ";" + key + ";" + value


                    data.Add(categoryupdt)


                End If
            End While
        Catch ex As Exception
            ' Entries read before an error stay in data and the list box.
            MsgBox(ex.Message)

        End Try


        Return Nothing


    End Function

End Class
