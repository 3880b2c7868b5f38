' Scaffolds a new add-on on disk from a sample folder picked by radio button, in three steps
' driven by buttons. Button2 copies the sample into tmp\new_addons\<id>, writes addon.xml from the
' text boxes and the selected ListBox1 items, and patches placeholders in the copied Python files.
' Button1 opens an image search so the user can save icons into that folder. Button3 then copies
' the folder into addons\<section>\<id>, refreshes fentaVofrm and writes a params file. TextBox1
' names the folder in every step, so it must stay unchanged between them.
Imports System.IO
Public Class newfrm
    ''' <summary>
    ''' Set from TextBox1 just before Form14 is shown; nothing in this form reads it.
    ''' </summary>
    Public addonname As String
    ''' <summary>
    ''' Rewrites the default.py copied from the sample, swapping fixed placeholder strings for the
    ''' trimmed add-on id and a quoted base URL; e.g. id "myaddon" and URL "rrr.com" give "class
    ''' myaddon(CBaseAddonClass)" and "self.MAIN_URL = 'rrr.com'". A placeholder that is absent
    ''' leaves the text unchanged, and a missing file throws from ReadAllText.
    ''' </summary>
    Private Sub edit_default(ByVal destdir As String)

        Dim defaultfile As String = destdir + "\default.py"
        Dim filetext As String = System.IO.File.ReadAllText(defaultfile)
        filetext = Replace(filetext, "class host(CBaseAddonClass)", "class " + Trim(TextBox1.Text) + "(CBaseAddonClass)")
        filetext = Replace(filetext, "host.cookie", Trim(TextBox1.Text) + ".cookie")
        filetext = Replace(filetext, "self.MAIN_URL = baseurl", "self.MAIN_URL = '" + Trim(TextBox6.Text) + "'")
        filetext = Replace(filetext, "addon=host", "addon=" + Trim(TextBox1.Text))
        ' For the server-module type, every "servermodule" reference is renamed too, so default.py
        ' points at the file that Button2_Click later renames to <id>.py.
        If (RadioButton5.Checked = True) Then
            filetext = Replace(filetext, "servermodule", Trim(TextBox1.Text))
        End If
        System.IO.File.WriteAllText(defaultfile, filetext)
    End Sub

    ''' <summary>
    ''' Applies the same replacements to servermodule.py. It must run before the rename in
    ''' Button2_Click, because it opens the file by its sample name.
    ''' </summary>
    Private Sub edit_servermodule(ByVal destdir As String)

        Dim defaultfile As String = destdir + "\servermodule.py"
        Dim filetext As String = System.IO.File.ReadAllText(defaultfile)
        filetext = Replace(filetext, "class host(CBaseAddonClass)", "class " + Trim(TextBox1.Text) + "(CBaseAddonClass)")
        filetext = Replace(filetext, "host.cookie", Trim(TextBox1.Text) + ".cookie")
        filetext = Replace(filetext, "self.MAIN_URL = baseurl", "self.MAIN_URL = '" + Trim(TextBox6.Text) + "'")
        filetext = Replace(filetext, "addon=host", "addon=" + Trim(TextBox1.Text))
        ' The earlier replacement strings contain no "servermodule", so running this one last does
        ' not change their results.
        filetext = Replace(filetext, "servermodule", Trim(TextBox1.Text))

        System.IO.File.WriteAllText(defaultfile, filetext)
    End Sub

    ''' <summary>
    ''' Step 1. It picks the sample folder, copies it, writes addon.xml, patches default.py and, for
    ''' the server-module type, also patches and renames servermodule.py. The Kodi section is
    ''' rejected before anything is written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If (sectionscmb.Text = "Kodi") Then
            MsgBox("Unable to create new addon for kodi directly,please create for any other section then copy to kodi addons")
            Exit Sub
        End If
        ' The newaddon sample is the fallback when none of RadioButton2 to RadioButton5 is
        ' checked, which covers RadioButton1.
        Dim sourcedir = fentaVofrm.appPath + "\development\samples\newaddon"
        If (RadioButton2.Checked = True) Then
            sourcedir = fentaVofrm.appPath + "\development\samples\ychannel"
        End If
        If (RadioButton3.Checked = True) Then
            sourcedir = fentaVofrm.appPath + "\development\samples\audio"
        End If
        If (RadioButton4.Checked = True) Then
            sourcedir = fentaVofrm.appPath + "\development\samples\hostaddon"
        End If
        If (RadioButton5.Checked = True) Then
            sourcedir = fentaVofrm.appPath + "\development\samples\servermodule"
        End If
        ' The folder uses TextBox1 as typed, while edit_default writes the trimmed text into the
        ' Python code.
        Dim destdir = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text
        CopyDirectory(sourcedir, destdir, True)
        Dim addonxmlfile As String = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text + "\addon.xml"
        Dim xml1 As String = "<?xml version=" + Chr(34) + "1.0" + Chr(34) + " encoding=" + Chr(34) + "UTF-8" + Chr(34) + "?>"
        Dim xml2 As String = "<addon"
        Dim xml3 As String = " id=" + Chr(34) + TextBox1.Text + Chr(34)
        Dim xml4 As String = "  version=" + Chr(34) + TextBox5.Text + Chr(34)
        ' Name, provider, summary and description go through SecurityElement.Escape, so characters
        ' such as &, < and quotes become entities and the attributes stay well-formed.
        Dim xml5 As String = " name=" + Chr(34) + Security.SecurityElement.Escape(TextBox2.Text) + Chr(34)
        Dim xml6 As String = " provider-name=" + Chr(34) + Security.SecurityElement.Escape(TextBox3.Text) + Chr(34) + ">"
        Dim xml7 As String = " <requires>"
        ' The xbmc.python import is always written first, before the user-chosen dependencies.
        Dim xml8 As String = "        <import addon=" + Chr(34) + "xbmc.python" + Chr(34) + " version=" + Chr(34) + "2.1.0" + Chr(34) + " optional=" + Chr(34) + "true" + Chr(34) + " />"
        Dim deps As String = ""
        ' Each selected item becomes one import line, with CRLF placed before it. With "a" and "b"
        ' selected, deps is CRLF+import a+CRLF+import b. With nothing selected, deps is empty and
        ' the output gets a blank line inside <requires>.
        For Each itm As String In ListBox1.SelectedItems
            Dim depline As String = "        <import addon=" + Chr(34) + itm + Chr(34) + "/>"
            deps = deps + vbCrLf + depline
        Next

        Dim xml9 As String = "  </requires>"
        Dim xml10 As String = "  <extension point=" + Chr(34) + "xbmc.python.pluginsource" + Chr(34)
        Dim xml11 As String = "            library=" + Chr(34) + "default.py" + Chr(34) + ">"
        Dim xml12 As String = "    <provides>video</provides>"
        ' Only the audio sample declares audio; every other type declares video.
        If (RadioButton3.Checked = True) Then
            xml12 = "    <provides>audio</provides>"

        End If

        Dim xml13 As String = "  </extension>"
        Dim xml14 As String = "  <extension point=" + Chr(34) + "xbmc.addon.metadata" + Chr(34) + ">"
        ' The summary reuses TextBox6, the same text that edit_default writes as MAIN_URL.
        Dim xml15 As String = "    <summary> " + Security.SecurityElement.Escape(TextBox6.Text) + " </summary>"
        Dim xml16 As String = "    <description> " + Security.SecurityElement.Escape(TextBox4.Text) + " </description>"
        Dim xml17 As String = "   <platform>all</platform>"
        Dim xml18 As String = "  </extension>"
        Dim xml19 As String = "</addon>"
        Dim xml As String = xml1 + vbCrLf + xml2 + vbCrLf + xml3 + vbCrLf + xml4 + vbCrLf + xml5 + vbCrLf + xml6 + vbCrLf + xml7 + vbCrLf + xml8 + vbCrLf + deps + vbCrLf + xml9 + vbCrLf + xml10 + vbCrLf + xml11 + vbCrLf + xml12 + vbCrLf + xml13 + vbCrLf + xml14 + vbCrLf + xml15 + vbCrLf + xml16 + vbCrLf + xml17 + vbCrLf + xml18 + vbCrLf + xml19
        System.IO.File.WriteAllText(addonxmlfile, xml)
        ' Has to follow CopyDirectory, because it edits the copy and not the sample.
        edit_default(destdir)
       
        If (RadioButton5.Checked = True) Then
            edit_servermodule(destdir)
            ' RenameFile takes only the new file name and not a path, so the result is
            ' destdir\<id>.py.
            My.Computer.FileSystem.RenameFile(destdir + "\servermodule.py", TextBox1.Text + ".py")
        End If
        Label6.Text = "Addon created in tmp folder,puplish the addon after adding icon.png"
        Label8.ForeColor = Color.DarkRed
        Label8.Text = "Addon created in tmp folder,go to step 2 and save from google images icon.png and fanart image and save to " + vbCr + destdir
        ' The Button4 follow-up is offered only for the channel type.
        If (RadioButton2.Checked = True) Then
            Button4.Visible = True
            Label2.Visible = True
        Else
            Button4.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
     
    Private Sub newfrm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Me.Dispose()
    End Sub

    Private Sub newfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Index 0 and then index 3 are selected, so ListBox1 needs at least four items or
        ' SetSelected throws.
        ListBox1.SelectedIndex = 0
        ListBox1.Focus()
        ' The section starts as whatever the main form has selected, and the section rules below
        ' derive from it.
        sectionscmb.SelectedIndex = fentaVofrm.sectionscmb.SelectedIndex
        If (sectionscmb.Text = "International") Then
            subsectioncmb.Enabled = True
        Else
            subsectioncmb.Enabled = True
        End If
        ListBox1.SetSelected(3, True)
        ' Any section other than International is pinned to subsection "general" and locked.
        ' sectionscmb_SelectedIndexChanged repeats this rule.
        If (sectionscmb.Text <> "International") Then
            subsectioncmb.Text = "general"
            subsectioncmb.Enabled = False
        Else
            subsectioncmb.Enabled = True

        End If
        ' ComboBox1 only appears for Arabic; cmbgroup_SelectedIndexChanged keeps its index in step
        ' with cmbgroup.
        If (sectionscmb.Text = "Arabic") Then
            ComboBox1.Visible = True
        Else
            ComboBox1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Step 2. It tells the user where to save images and at what size, then opens a Google image
    ''' search for the add-on title.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim msg As String = ""
        Dim url As String
        Dim destdir = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text
        ' E2iplayer add-ons take icon.png and logo.png at their own sizes; every other section
        ' takes icon.png or fanart.jpg.
        If (sectionscmb.SelectedItem = "E2iplayer") Then
            msg = "select image and save to " + destdir + " as " + "icon.png with size 100*100 and logo.png with size 120*40"
        Else
            msg = "select image and save to " + destdir + " as " + "icon.png with size 150*150 or fanart.jpg with size 1000*700"
        End If
        MsgBox(msg)
        ' EscapeDataString percent-encodes the title, e.g. "my addon" becomes "my%20addon", so
        ' spaces and & cannot break the query string.
        url = "https://www.google.co.in/search?q=" + Uri.EscapeDataString(TextBox2.Text) + "&source=lnms&tbm=isch"

        fentaVofrm.ShellExecute(url)
    End Sub


    ''' <summary>
    ''' Step 3. It publishes the tmp folder under the main form's current section, refreshes the
    ''' main add-on list, and selects the new section and add-on there.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sourcedir = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text
        Dim destdir = fentaVofrm.appPath + "\addons\" + fentaVofrm.sectionscmb.Text + "\" + TextBox1.Text
        Try
            CopyDirectory(sourcedir, destdir, True)


            Label5.ForeColor = Color.DarkRed
            fentaVofrm.getaddons()
            ' getaddons runs first so that the new add-on is in addonslst before it is selected.
            fentaVofrm.sectionscmb.SelectedItem = sectionscmb.SelectedItem
            fentaVofrm.addonslst.SelectedItem = TextBox1.Text
            ' Writes the params file into the published folder. The rating is the length of the
            ' rating text, so "***" becomes "rating==3".
            create_newparamsfile(destdir, "subsection==" + subsectioncmb.Text, "group==" + cmbgroup.Text, "rating==" + cmbratings.Text.Length.ToString, "baseurl==" + TextBox6.Text)
            Label5.Text = "Addon created,close this window and search for the new addon in addons list"
        Catch ex As Exception
            Label5.Text = ex.Message
            Exit Sub
        End Try
        ' The form closes once the add-on is in place; after an error it stays open with the error
        ' text.
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so these presets overwrite whatever the user
    ''' typed whenever the selection moves to or from this button.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Text = "youtubename"
        TextBox2.Text = "youtube channel name"
        TextBox4.Text = "videos from youtube channel"
        TextBox6.Text = "youtube.com"
        ListBox1.SelectedItems.Clear()
        ' The channel type depends only on item 6, so ListBox1 must hold at least seven items.
        ListBox1.SelectedItem = ListBox1.Items(6)
        Button5.Visible = False
    End Sub


    ''' <summary>
    ''' Default preset with the same dependency index as the form's Load handler, so reselecting
    ''' this type brings back the initial state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TextBox1.Text = "tsmaddon"
        TextBox2.Text = "addon title"
        TextBox4.Text = "videos from "
        TextBox6.Text = "rrr.com"
        ListBox1.SelectedItems.Clear()
        ListBox1.SetSelected(3, True)
        Button5.Visible = False
    End Sub

 

    ''' <summary>
    ''' The audio type depends only on ListBox1 item 0.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        TextBox1.Text = "audioaddon"
        TextBox2.Text = "addon name"
        TextBox4.Text = "music from " 
        TextBox6.Text = "rrr.com"
        ListBox1.SelectedItems.Clear()
        ListBox1.SelectedItem = ListBox1.Items(0)
        Button5.Visible = False
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox1.Text = "newaddon"
        TextBox4.Text = "videos from "
        TextBox6.Text = "rrr.com"
        ListBox1.SelectedItems.Clear()
        ListBox1.SetSelected(0, True)
        ListBox1.SetSelected(1, True)
        ListBox1.SetSelected(2, True)
        ListBox1.SetSelected(3, True)
        Button4.Visible = False


    End Sub

    ''' <summary>
    ''' Applies the same subsection and ComboBox1 rules as Load. Checking a radio button here raises
    ''' its CheckedChanged handler, so a section change also resets the type and its preset fields;
    ''' E2iplayer forces the host type.
    ''' </summary>
    Private Sub sectionscmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sectionscmb.SelectedIndexChanged
        If (sectionscmb.Text <> "International") Then
            subsectioncmb.Text = "general"
            subsectioncmb.Enabled = False
        Else
            subsectioncmb.Enabled = True
        End If
        If (sectionscmb.Text = "Arabic") Then
            ComboBox1.Visible = True
        Else
            ComboBox1.Visible = False
        End If
        If (sectionscmb.Text = "E2iplayer") Then
            RadioButton4.Checked = True
        Else

            RadioButton1.Checked = True
        End If
    End Sub

    Private Sub subsectioncmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subsectioncmb.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' addonname is set before the modal ShowDialog call, so it already holds the current id while
    ''' Form14 is open.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        Dim tubefrm As New Form14
        addonname = TextBox1.Text
        tubefrm.Text = TextBox1.Text
        tubefrm.ShowDialog()
    End Sub

    Private Sub cmbgroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgroup.SelectedIndexChanged
        ' If ComboBox1 has fewer items than cmbgroup's index, setting SelectedIndex throws. The
        ' error is ignored and ComboBox1 keeps its current selection; e.g. cmbgroup index 5
        ' against three items does nothing.
        On Error Resume Next
        ComboBox1.SelectedIndex = cmbgroup.SelectedIndex
    End Sub

    ''' <summary>
    ''' Host preset. Shows Button5 so an existing host file can be imported instead of using the
    ''' sample's default.py.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        TextBox1.Text = "hostaddon"
        TextBox2.Text = "host name"
        Button5.Visible = True
    End Sub

    ''' <summary>
    ''' Imports an existing host file as a new add-on. The dialog is preset to the hosts folder with
    ''' "host" prefilled. The id is the chosen file's name with ".py" removed, and the title is the
    ''' id with "host" removed; e.g. "hostfoo.py" gives id "hostfoo" and title "foo".
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim hostdir As String = fentaVofrm.appPath + "\scripts\script.module.e2iplayer\lib\Plugins\Extensions\IPTVPlayer\hosts"
        fbd.FileName = hostdir + "\host"
        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = System.IO.Path.GetFileName(fbd.FileName)
            TextBox1.Text = filename.Replace(".py", "")
            TextBox2.Text = TextBox1.Text.Replace("host", "")
            ' Always uses the hostaddon sample, whichever radio button is checked.
            Dim sourcedir As String = fentaVofrm.appPath + "\development\samples\hostaddon"
            Dim destdir As String = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text

            CopyDirectory(sourcedir, destdir, True)
            Dim addonxmlfile As String = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text + "\addon.xml"
            Dim defaultfile = fentaVofrm.appPath + "\tmp\new_addons\" + TextBox1.Text + "\default.py"
            Dim xml1 As String = "<?xml version=" + Chr(34) + "1.0" + Chr(34) + " encoding=" + Chr(34) + "UTF-8" + Chr(34) + "?>"
            Dim xml2 As String = "<addon"
            Dim xml3 As String = " id=" + Chr(34) + TextBox1.Text + Chr(34)
            Dim xml4 As String = "  version=" + Chr(34) + TextBox5.Text + Chr(34)
            Dim xml5 As String = " name=" + Chr(34) + Security.SecurityElement.Escape(TextBox2.Text) + Chr(34)
            Dim xml6 As String = " provider-name=" + Chr(34) + Security.SecurityElement.Escape(TextBox3.Text) + Chr(34) + ">"
            Dim xml7 As String = " <requires>"
            Dim xml8 As String = "        <import addon=" + Chr(34) + "xbmc.python" + Chr(34) + " version=" + Chr(34) + "2.1.0" + Chr(34) + " optional=" + Chr(34) + "true" + Chr(34) + " />"
            Dim deps As String = ""
            For Each itm As String In ListBox1.SelectedItems
                Dim depline As String = "        <import addon=" + Chr(34) + itm + Chr(34) + "/>"
                deps = deps + vbCrLf + depline
            Next

            Dim xml9 As String = "  </requires>"
            Dim xml10 As String = "  <extension point=" + Chr(34) + "xbmc.python.pluginsource" + Chr(34)
            Dim xml11 As String = "            library=" + Chr(34) + "default.py" + Chr(34) + ">"
            Dim xml12 As String = "    <provides>video</provides>"
            If (RadioButton3.Checked = True) Then
                xml12 = "    <provides>audio</provides>"

            End If

            Dim xml13 As String = "  </extension>"
            Dim xml14 As String = "  <extension point=" + Chr(34) + "xbmc.addon.metadata" + Chr(34) + ">"
            Dim xml15 As String = "    <summary> " + Security.SecurityElement.Escape(TextBox6.Text) + " </summary>"
            Dim xml16 As String = "    <description> " + Security.SecurityElement.Escape(TextBox4.Text) + " </description>"
            Dim xml17 As String = "   <platform>all</platform>"
            Dim xml18 As String = "  </extension>"
            Dim xml19 As String = "</addon>"
            ' This XML is built the same way as in Button2_Click, so a layout change must be made
            ' in both places.
            Dim xml As String = xml1 + vbCrLf + xml2 + vbCrLf + xml3 + vbCrLf + xml4 + vbCrLf + xml5 + vbCrLf + xml6 + vbCrLf + xml7 + vbCrLf + xml8 + vbCrLf + deps + vbCrLf + xml9 + vbCrLf + xml10 + vbCrLf + xml11 + vbCrLf + xml12 + vbCrLf + xml13 + vbCrLf + xml14 + vbCrLf + xml15 + vbCrLf + xml16 + vbCrLf + xml17 + vbCrLf + xml18 + vbCrLf + xml19
            System.IO.File.WriteAllText(addonxmlfile, xml)

            Label6.Text = "Addon created in tmp folder,puplish the addon after adding icon.png"
            Label8.ForeColor = Color.DarkRed
            Label8.Text = "Addon created in tmp folder,go to step 2 and save from google images icon.png and fanart image and save to " + vbCr + destdir
            ' The chosen host file overwrites the sample's default.py, and start.py is appended to
            ' it. edit_default never runs on this path, so no placeholder replacement happens.
            File.Copy(fbd.FileName, defaultfile, True)
            Dim s As String = File.ReadAllText(fentaVofrm.appPath + "\pymodules\start.py")
            File.AppendAllText(defaultfile, s)
        End If
    End Sub
End Class
