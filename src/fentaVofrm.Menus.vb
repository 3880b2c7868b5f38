' Event handlers for the add-on manager window's menus and buttons, plus two helpers. Most
' handlers build a path to the selected add-on from sectionscmb and addonslst: the "Kodi" section
' resolves under kodipath\addons, and any other section under appPath\addons\<section>. The
' handlers then open a file in Python's IDLE, hand a folder, URL or executable to the shell, open
' another dialog, or copy or delete an add-on folder. Several dialogs get their input through
' shared variables (defaultfile, openfile, form15str, logfrmstring, downloadurl), so each variable
' must be set before the form is created. Text written into a temporary batch file passes through
' EscapeBatchText first.
Imports System.IO
Imports System.Xml
Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '                      GET VERSION FOR KODI AND APPS DEVELOPMENT
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function getaddonversion()
        ' Any failure inside this block falls back to "1.0.0". That covers no selected add-on, a
        ' missing or malformed addon.xml, or a missing attribute, because Attributes("name") then
        ' yields Nothing and reading .Value throws.
        Try
            Dim pluginpath As String = ""
            If sectionscmb.Text = "Kodi" Then
                ' The "Kodi" section keeps its add-ons directly under the Kodi addons folder,
                ' while other sections are subfolders of the application's own addons folder.
                pluginpath = kodipath + "\addons\" + addonslst.SelectedItem
            Else
                pluginpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem
            End If

            Dim xFile As Object = pluginpath & "\addon.xml"
            Dim xmlFile As XmlDocument
            xmlFile = New XmlDocument
            xmlFile.Load(xFile)
            ' GetElementsByTagName searches the whole document, so any nested element named
            ' "addon" is also returned.
            Dim addonElem As XmlNodeList = xmlFile.GetElementsByTagName("addon")
            Dim ElmId As String = ""
            Dim ElmName As String = ""
            Dim Provider As String = ""
            Dim Version As String = ""

            ' All four attributes are read for every element, but only the values from the last
            ' matching element survive. If no element matches, Version stays "" and that empty
            ' string is returned rather than the fallback.
            For Each Elm As XmlElement In addonElem
                ElmId = Elm.Attributes("id").Value
                ElmName = Elm.Attributes("name").Value
                Provider = Elm.Attributes("provider-name").Value
                Version = Elm.Attributes("version").Value
            Next
            Return Version
        Catch ex As Exception
            Return "1.0.0"
        End Try


    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ServerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub



    ''' <summary>
    ''' Opens the add-on editor as a modal dialog, first refreshing the add-on list when the
    ''' selected name contains a dot.
    ''' </summary>
    Private Sub EditAddonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAddonToolStripMenuItem.Click
        Dim frm = New editfrm
        Dim addonname As String = addonslst.SelectedItem
        ' InStr returns 0 for Nothing or an empty name, so the refresh runs only for names
        ' containing a dot. Reassigning SelectedItem afterwards restores the selection by value
        ' after getaddons repopulates the list.
        If InStr(addonname, ".") > 0 Then
            getaddons()
            addonslst.SelectedItem = addonname
        End If

        frm.ShowDialog()
    End Sub

    Private Sub addonslst_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles addonslst.SelectedValueChanged

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs)

    End Sub

    Private Sub ToolTip2_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip2.Popup

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CodeBankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodeBankToolStripMenuItem.Click
        ' The codebank script is opened in IDLE through its batch launcher, with the file path
        ' quoted by QuoteArgument so spaces survive. A missing Python install or launcher is
        ' reported in a message box.
        Dim myfile As String = appPath & "\development\codebank.py"
        Try
            Dim idlepath As String

            idlepath = pythonpath & "\\Lib\idlelib\idle.bat"
            System.Diagnostics.Process.Start(idlepath, QuoteArgument(myfile))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub XbmctoolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbmctoolToolStripMenuItem.Click
        Dim myfile As String = appPath & "\scripts\script.module.main\lib\xbmctools.py"
        Try
            Dim idlepath As String

            idlepath = pythonpath & "\\Lib\idlelib\idle.bat"
            System.Diagnostics.Process.Start(idlepath, QuoteArgument(myfile))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UrlresolverPluginsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrlresolverPluginsToolStripMenuItem.Click
        ' A folder path given to Process.Start is opened by the shell in a file browser. A failure
        ' only updates label1, not statuslbl.
        Dim pluginpath = appPath & "/scripts/script.module.urlresolver/lib/urlresolver/plugins"
        Try
            Process.Start(pluginpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub ScriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriToolStripMenuItem.Click
        Dim folderpath = appPath & "/scripts"
        Try
            Process.Start(folderpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub DandymediaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DandymediaToolStripMenuItem1.Click
        ' On Error Resume Next makes any failure to start the browser silent, so the user gets no
        ' feedback. The same pattern is used for each link handler below.
        Dim mylink As String = "https://git.example/sample-user/video-addons/tree/master/repo"
        On Error Resume Next
        System.Diagnostics.Process.Start(mylink)
    End Sub

    Private Sub CloudflareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloudflareToolStripMenuItem.Click
        Dim mylink As String = "https://github.com/Anorov/cloudflare-scrape"
        On Error Resume Next
        System.Diagnostics.Process.Start(mylink)
    End Sub

    Private Sub IptvToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IptvToolsToolStripMenuItem.Click
        Dim mylink As String = "https://help-pages.example/"
        On Error Resume Next
        System.Diagnostics.Process.Start(mylink)
    End Sub

    Private Sub WorkingServersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Form10 takes the file to show from the shared defaultfile variable, which is set before
        ' the form is constructed and is left set after the dialog closes.
        defaultfile = appPath & "\scripts\script.module.urlresolver\lib\urlresolver\wservers.txt"
        Dim myfrm = New Form10
        myfrm.ShowDialog()
    End Sub

    Private Sub FTPWinscpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTPWinscpToolStripMenuItem.Click
        ' Bundled executables are started from fixed locations under appPath. A missing file
        ' raises an exception whose message is shown to the user.
        Dim myfile As String = appPath & "\winscp.exe"
        Try
            Process.Start(myfile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub IpScannerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IpScannerToolStripMenuItem.Click
        Dim myfile As String = appPath & "\external_software\ipscanner.exe"
        Try
            Process.Start(myfile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub NotebookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotebookToolStripMenuItem.Click
        defaultfile = appPath & "\development\notebook.txt"
        Dim myfrm = New Form10
        myfrm.ShowDialog()
    End Sub



    ''' <summary>
    ''' Opens the selected add-on's default.py in IDLE. Unlike the menu handlers, this one starts
    ''' idle.pyw directly, so the shell's file association for .pyw decides how IDLE runs.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim pluginpath As String = ""
        ' Without a selection the path concatenation below would produce a path without an add-on
        ' folder, so the handler stops here with a status message.
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Return
        End If
        If sectionscmb.Text = "Kodi" Then
            pluginpath = kodipath + "\addons\" + addonslst.SelectedItem + "\default.py"
        Else
            pluginpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem + "\default.py"
        End If
        Dim idlepath As String

        idlepath = pythonpath & "\Lib\idlelib\idle.pyw"


        Try
            Process.Start(idlepath, QuoteArgument(pluginpath))
        Catch
            statuslbl.Text = "Unable to open default file"
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected add-on's folder in the shell's file browser, using the same section-based
    ''' path rule as the other handlers.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim pluginpath As String = ""
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Return
        End If
        If sectionscmb.Text = "Kodi" Then
            pluginpath = kodipath + "\addons\" + addonslst.SelectedItem
        Else
            pluginpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem
        End If

        Try
            Process.Start(pluginpath)
        Catch
            statuslbl.Text = "Unable to open default file"
        End Try
    End Sub

    ''' <summary>
    ''' Form10 is opened with openfile set to "addon.xml". openfile is cleared once the modal dialog
    ''' returns, so later openings of Form10 do not inherit it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If addonslst.SelectedItem Is Nothing Then
            Return
        End If
        openfile = "addon.xml"
        Dim frm = New Form10
        frm.ShowDialog()
        openfile = ""
    End Sub

    Private Sub TsmresolverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsmresolverToolStripMenuItem.Click
        Dim myfile As String = appPath & "/scripts/script.module.urlresolver/lib/urlresolver/tsmresolver.py"
        Try
            Dim idlepath As String

            idlepath = pythonpath & "\\Lib\idlelib\idle.bat"
            System.Diagnostics.Process.Start(idlepath, QuoteArgument(myfile))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim frm = New Form11
        frm.ShowDialog()

    End Sub

    Private Sub RemoveAddonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Deletes the selected add-on folder and everything in it after a Yes/No confirmation, then
    ''' calls getaddons so the list no longer shows the removed entry.
    ''' </summary>
    Private Sub RemoveAddonToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAddonToolStripMenuItem.Click
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        Dim pluginpath As String = appPath & "\addons\"
        ' The section name is lower-cased; Kodi add-ons are under kodipath.
        Dim addonpath As String = pluginpath + LCase(sectionscmb.SelectedItem) + "\" + addonslst.SelectedItem
        If sectionscmb.SelectedItem = "Kodi" Then addonpath = kodipath + "\addons\" + addonslst.SelectedItem
        ' Only an explicit Yes deletes the folder. A failed delete, such as a locked file, shows
        ' the exception message, and because the exception skips getaddons the list is not
        ' reloaded.
        If MsgBox("Are sure you want to remove " + addonslst.SelectedItem, MsgBoxStyle.YesNo, "Remove addon") = MsgBoxResult.Yes Then
            Try
                My.Computer.FileSystem.DeleteDirectory(addonpath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                getaddons()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Performs the same confirmed removal as RemoveAddonToolStripMenuItem_Click_1, triggered from
    ''' a button instead of the menu.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        Dim pluginpath As String = appPath & "\addons\"
        Dim addonpath As String = pluginpath + LCase(sectionscmb.SelectedItem) + "\" + addonslst.SelectedItem
        If sectionscmb.SelectedItem = "Kodi" Then addonpath = kodipath + "\addons\" + addonslst.SelectedItem
        If MsgBox("Are sure you want to remove " + addonslst.SelectedItem, MsgBoxStyle.YesNo, "Remove addon") = MsgBoxResult.Yes Then
            Try
                My.Computer.FileSystem.DeleteDirectory(addonpath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                getaddons()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub SendM3uFileToStbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendM3uFileToStbToolStripMenuItem.Click
        ' The same Form15 serves both menu items. form15str selects "m3u" or "stream" and is reset
        ' after the dialog closes.
        form15str = "m3u"
        Dim frm = New Form15
        frm.ShowDialog()
        form15str = ""
    End Sub

    Private Sub PlayStreamOnStbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayStreamOnStbToolStripMenuItem.Click
        form15str = "stream"
        Dim frm = New Form15
        frm.ShowDialog()
        form15str = ""
    End Sub

    Private Sub PackagesLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackagesLogFileToolStripMenuItem.Click
        ' logfrmstring is set to "packages" before logfrm is created and is not cleared after the
        ' dialog closes.
        logfrmstring = "packages"
        Dim frm = New logfrm
        frm.ShowDialog()
    End Sub

    Private Sub KodiLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KodiLogToolStripMenuItem.Click
        Dim kodilog As String = ""
        ' Every "\addons" segment is stripped from kodipath before kodi.log is appended. For
        ' example, "C:\K\addons" gives "C:\K\kodi.log", and a path without that segment gives
        ' "<kodipath>\kodi.log". The log is then opened in the editor executable named in the
        ' call.
        kodilog = kodipath.Replace("\addons", "") & "\kodi.log"
        System.Diagnostics.Process.Start("notepad++.exe", QuoteArgument(kodilog))
    End Sub

    Private Sub TeldeVikUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UpdateRepoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateRepoToolStripMenuItem.Click
        Dim frm = New Form12
        frm.ShowDialog()

    End Sub

    Private Sub ServerFileManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerFileManagerToolStripMenuItem.Click
        Dim frm = New Form7
        frm.ShowDialog()
    End Sub

    Private Sub TeldeVikUpdatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeldeVikUpdatesToolStripMenuItem1.Click
        Dim frm = New Form12
        frm.ShowDialog()
    End Sub

    Private Sub GithubRepoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GithubRepoToolStripMenuItem.Click
        ' The "http" prefix check runs on a fixed literal, so with this value ShellExecute is
        ' always the branch taken.
        Dim url1 As String = "https://github.com/rallelin/TSrepo"

        If url1.StartsWith("http") Then
            ShellExecute(url1)
        Else
            statuslbl.Text = "unable to open link"
        End If

    End Sub

    Private Sub BranovioRepoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TunisiasatRepoToolStripMenuItem.Click
        Dim url1 As String = "http://addon-repo.example/TeldeVik/repo/repository.TeldeVik/"

        If url1.StartsWith("http") Then
            ShellExecute(url1)
        Else
            statuslbl.Text = "unable to open link"
        End If

    End Sub

    ''' <summary>
    ''' Copies the selected add-on into appPath\packages\&lt;section&gt;\&lt;add-on&gt; and then
    ''' opens Form2 modally.
    ''' </summary>
    Private Sub CreateAddonPackageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateAddonPackageToolStripMenuItem.Click
        Dim addonfolder As String = appPath + "\addons\" + sectionscmb.SelectedItem + "\" + addonslst.SelectedItem

        Dim newfolder As String = appPath + "\packages\" + sectionscmb.SelectedItem + "\" + addonslst.SelectedItem
        Dim pyofile, pycfile As String

        ' The section comparison here is case-insensitive, whereas other handlers compare
        ' sectionscmb against "Kodi" exactly.
        If LCase(sectionscmb.SelectedItem) = "kodi" Then
            addonfolder = kodipath + "\addons\" + addonslst.SelectedItem
        End If
        ' Compiled default.pyo and default.pyc files are deleted so they are not copied into the
        ' package. File.Delete does not throw for a file that is simply absent, and any other
        ' failure is ignored so the copy still runs.
        Try
            pyofile = addonfolder & "/default.pyo"
            pycfile = addonfolder & "/default.pyc"
            System.IO.File.Delete(pyofile)
            System.IO.File.Delete(pycfile)
        Catch ex As Exception

        End Try

        ' The package folder is built from sectionscmb.SelectedItem as it stands, even for the
        ' "Kodi" section whose source lives under kodipath. The final True argument is passed
        ' straight to CopyDirectory.
        CopyDirectory(addonfolder, newfolder, True)
        Dim frm = New Form2
        frm.ShowDialog()
    End Sub

    Private Sub SearchWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchWebToolStripMenuItem.Click
        If addonslst.SelectedItem = Nothing Then
            Return
        End If
        ' The add-on name is appended to the query string as is, without URL encoding. A name with
        ' spaces or "&" is therefore passed through to the browser unchanged.
        Dim url1 As String = "https://www.google.com/search?dcr=0&source=hp&ei=f6IVWuXYG8zEwAKKori4AQ&q=" & addonslst.SelectedItem.ToString


        On Error Resume Next
        System.Diagnostics.Process.Start(url1)
    End Sub


    Private Sub Putty64ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Putty64ToolStripMenuItem.Click
        Dim myfile As String = appPath & "\external_software\putty64.exe"
        Try
            Process.Start(myfile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Putty32ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Putty32ToolStripMenuItem.Click
        Dim myfile As String = appPath & "\external_software\putty32.exe"
        Try
            Process.Start(myfile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Plays the URL shown in label1. YouTube plugin URLs are routed to playtube, and anything else
    ''' is started with the executable chosen by getplayerexe, taking the URL as its argument.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim url1 As String = Trim(label1.Text)
        If url1.StartsWith("plugin://plugin.video.youtube") Then
            playtube()
            Return
        End If
        Try
            Process.Start(getplayerexe(), url1)
        Catch ex As Exception
            statuslbl.Text = ex.Message
            Return
        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' downloadurl is the shared input for downloadfrm. The form is shown non-modally, so the
        ' user can keep working in this window while it runs.
        downloadurl = Trim(Me.label1.Text)
        Dim Frm = New downloadfrm
        Frm.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub EditServersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditServersToolStripMenuItem.Click
        Dim frm = New Form8
        frm.ShowDialog()
    End Sub

    Private Sub YttoolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YttoolsToolStripMenuItem.Click
        Dim myfile As String = appPath & "\scripts\script.module.main\lib\yttools.py"
        Try
            Dim idlepath As String

            idlepath = pythonpath & "\\Lib\idlelib\idle.bat"
            System.Diagnostics.Process.Start(idlepath, QuoteArgument(myfile))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current preview image as a PNG named after the selected menu index, inside the
    ''' add-on's img folder under the application's startup path. For example, index 3 gives
    ''' "3.png", and no selection gives "-1.png".
    ''' </summary>
    Private Sub DownloadImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadImageToolStripMenuItem.Click
        Try


            Dim mindex As Integer = menulst.SelectedIndex
            Dim imname As String = mindex & ".png"
            Dim imagefile As String = Application.StartupPath + "/addons/" + sectionscmb.SelectedItem + "/" + addonslst.SelectedItem + "/img/" + imname
            ' An empty picture box, a missing img folder or an unselected add-on makes this throw,
            ' and the exception's message is shown to the user.
            PictureBox1.Image.Save(imagefile, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Performs the same save as the download menu item on a double-click, and also reports the
    ''' saved path in statuslbl.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick

        Try


            Dim mindex As Integer = menulst.SelectedIndex
            Dim imname As String = mindex & ".png"
            Dim imagefile As String = Application.StartupPath + "/addons/" + sectionscmb.SelectedItem + "/" + addonslst.SelectedItem + "/img/" + imname
            PictureBox1.Image.Save(imagefile, System.Drawing.Imaging.ImageFormat.Png)
            statuslbl.Text = "picture saved as " & imagefile
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PackagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackagesToolStripMenuItem.Click
        Dim folderpath = appPath & "/packages"
        Try
            Process.Start(folderpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub


    Private Sub TestsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestsToolStripMenuItem.Click
        Dim folderpath = appPath & "/development/codes"
        Try
            Process.Start(folderpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub SampleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleToolStripMenuItem.Click
        Dim folderpath = appPath & "/development/samples"
        Try
            Process.Start(folderpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub

    Private Sub PelisresolverServersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PelisresolverServersToolStripMenuItem.Click
        Dim folderpath = appPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers"
        Try
            Process.Start(folderpath)
        Catch
            label1.Text = "Unable to open default file"
        End Try
    End Sub

    ''' <summary>
    ''' Writes a two-line batch file that runs opensource.py with label1's text as its argument,
    ''' then starts that batch file. The second line, " pause", keeps the console open after the
    ''' script finishes.
    ''' </summary>
    Private Sub OpenSourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSourceToolStripMenuItem.Click


        ' The Python and script paths are wrapped in double quotes to survive spaces. The label
        ' text is wrapped in single quotes after EscapeBatchText, so characters such as & or |
        ' reach the script as text instead of splitting the command.
        Dim batstr As String = """" & pythonpath & "\python.exe"" """ & Application.StartupPath & "/pymodules/opensource.py"" '" & EscapeBatchText(label1.Text) & "'" & vbCrLf & " pause"


        ' The same tmp\opensource.bat is overwritten on every call, so both Open Source handlers
        ' share one batch file.
        System.IO.File.WriteAllText(Application.StartupPath & "/tmp/opensource.bat", batstr)
        Process.Start(Application.StartupPath & "/tmp/opensource.bat")

    End Sub

    Private Sub cmitems_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmitems.Opening

    End Sub

    ''' <summary>
    ''' Has the same body as OpenSourceToolStripMenuItem_Click and writes the same batch file, wired
    ''' to a second menu item.
    ''' </summary>
    Private Sub OpenSourceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSourceToolStripMenuItem1.Click

        Dim batstr As String = """" & pythonpath & "\python.exe"" """ & Application.StartupPath & "/pymodules/opensource.py"" '" & EscapeBatchText(label1.Text) & "'" & vbCrLf & " pause"


        System.IO.File.WriteAllText(Application.StartupPath & "/tmp/opensource.bat", batstr)
        Process.Start(Application.StartupPath & "/tmp/opensource.bat")

    End Sub

    ' Escapes the characters that the command interpreter treats specially in a batch line
    Private Function EscapeBatchText(ByVal value As String) As String
        ' Nothing becomes an empty argument, so the batch line still forms.
        If value Is Nothing Then Return ""
        ' Line breaks are removed so the value cannot end the command line and begin a new batch
        ' command.
        Dim result As String = value.Replace(vbCr, "").Replace(vbLf, "")
        ' Carets are doubled before the loop adds new carets, which keeps the inserted escapes
        ' from being doubled again. Percent signs are doubled so the batch interpreter does not
        ' expand them as variables.
        result = result.Replace("^", "^^").Replace("%", "%%")
        ' Each listed character gets a caret prefix. For example, "a&b%" becomes "a^&b%%", and
        ' "(x)" becomes "^(x^)".
        For Each special As String In {"&", "|", "<", ">", "(", ")", """"}
            result = result.Replace(special, "^" & special)
        Next
        Return result
    End Function
End Class
