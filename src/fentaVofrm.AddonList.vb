' Drives the main window of a tool that browses add-on folders on disk, sends requests to a Python
' module through shared files and batch scripts, and fills three linked lists: sections, add-ons
' and menu entries, then items. The flow goes from choosing a section (getaddons scans its
' folders) to double-clicking an add-on (helper files are copied and a request is sent) to
' double-clicking a menu entry (a request by menu index is sent). Each request deletes data_file
' first and treats its later existence as success, copying it into a tmp JSON file before parsing.
' Selection indices and search text persist in My.Settings across runs.
Imports System
Imports System.IO
Imports System.Diagnostics
Imports System.Collections

Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

    Public Sub getaddons()

        ' Returns early with a status message when no section is chosen, so sectionpath is never
        ' built from Nothing.
        addonslst.Items.Clear()
        Dim addon_icon_path As String = ""
        Dim sectionpath, fld As String
        Dim addon_name As String = ""
        Dim addon_fanart_path As String = ""
        Dim addon_categories As String = ""
        Dim addon_record As String
        If sectionscmb.SelectedItem Is Nothing Then
            statuslbl.Text = "please select section"
            Exit Sub
        End If


        ' The folder name is the lowercased section, e.g. section "Movies" gives
        ' appPath\addons\movies; the section compared below instead reads from kodipath.
        sectionpath = appPath & "\addons\" & LCase(sectionscmb.SelectedItem)
        If sectionscmb.SelectedItem = "Kodi" Then
            sectionpath = kodipath & "\addons"

        End If
        Try

            For Each fld In Directory.GetDirectories(sectionpath)
                addon_name = Path.GetFileName(fld)
                ' Each add-on folder without a params file gets one with default subsection,
                ' group, rating and base URL values, so later steps can rely on it existing.
                If Not IO.File.Exists(fld & "\params") Then
                    create_paramsfile(fld, "subsection==general", "group==movies&series", "rating==3", "baseurl==http:/media-addons.example")
                End If
                addonslst.Items.Add(addon_name)
                addon_icon_path = fld & "\icon.png"
                addon_fanart_path = fld & "\fanart.jpg"
                addon_categories = ""


                ' Record layout is name;categories;icon path;fanart path;folder, with categories
                ' always empty here.
                addon_record = addon_name & ";" & addon_categories & ";" & addon_icon_path & ";" & addon_fanart_path & ";" & fld
                addons_data.Add(addon_record)

            Next


        Catch ex As Exception
            ' Any failure, such as a missing section folder, shows the full exception text;
            ' add-ons listed before the failure stay in the list.
            statuslbl.Text = ex.ToString
        End Try


        addonslst.Focus()
        addonslst.Select()

    End Sub
    ''' <summary>
    ''' Asks for the add-ons menu, then reads data_file line by line, skipping blank lines and
    ''' listing only entries whose first semicolon field is "Exit".
    ''' </summary>
    Private Sub listplugs()
        Dim lines() As String
        Dim fields() As String
        requestdata("addons_menu")
        addonslst.Items.Clear()

        If IO.File.Exists(data_file) = True Then
            lines = IO.File.ReadAllLines(data_file)
        Else

            statuslbl.Text = "No data available"
            Exit Sub
        End If

        For Each line In lines

            If Not Trim(line) = "" Then
                fields = line.Split(";")
                If fields(0) = "Exit" Then
                    addonslst.Items.Add(fields(0))
                End If

            End If
        Next
        ' Setting SelectedIndex to 0 throws on an empty list; Resume Next lets the handler finish
        ' quietly in that case.
        On Error Resume Next
        addonslst.Focus()
        addonslst.Select()
        addonslst.SelectedIndex = 0
    End Sub


    Private Sub fentaVofrm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Runs the given program and blocks the calling thread, which is the UI thread when called
    ''' from form events, until the process exits.
    ''' </summary>
    Public Sub ShellandWait(ProcessPath As String)

        Try


            Dim proc As Process = New Process()
            proc.StartInfo.FileName = ProcessPath


            ' The window is shown maximized in debug mode or when the path contains the "data7"
            ' text, and hidden otherwise.
            If debugmode Or InStr(ProcessPath, "data7") > 0 Then
                proc.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            Else
                proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            End If

            proc.Start()
            proc.WaitForExit()
            proc.Close()
        Catch
            statuslbl.Text = "Could not excute commands"
        End Try


    End Sub
    ''' <summary>
    ''' Writes the batch file plus two side files used to pass the parameter to the Python module.
    ''' </summary>
    Private Sub writetobat(param)
        Dim pausecmd As String = ""
        If debugmode Then pausecmd = "pause"
        Dim res As String
        Dim batfile As String = Application.StartupPath & "\tmp\data.bat"
        ' The old batch file is deleted first because the write below appends; without this,
        ' commands would accumulate across calls.
        If IO.File.Exists(batfile) Then IO.File.Delete(batfile)

        Dim pythonexe As String = pythonpath & "\python.exe"
        ' Batch content is a blank line, the quoted interpreter, the quoted module path, '1' and
        ' the quoted parameter, followed by "pause" in debug mode so the console stays open.
        res = vbCrLf & """" & pythonexe & """ """ & pythmodule_path & """ '1'" & " '" & param & "' " & vbCr & vbLf & pausecmd

        ' The param file receives the text unchanged, while args.txt receives it with spaces
        ' removed: "abc d" becomes "<module> 1 abcd".
        IO.File.WriteAllText(appPath & "/tmp/param", param)
        param = Replace(param, " ", "")
        Dim args As String = pythmodule_path & " 1" & " " & param
        IO.File.WriteAllText(appPath & "/tmp/args.txt", args)
        My.Computer.FileSystem.WriteAllText(batfile, res, True)


    End Sub
    Private Sub fentaVofrm_AutoValidateChanged(sender As Object, e As EventArgs) Handles Me.AutoValidateChanged

    End Sub


    Private Sub fentaVofrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Indices are -1 when nothing is selected; they are saved so the next session can restore
        ' them.
        My.Settings.lastaddon_index = addonslst.SelectedIndex
        My.Settings.lastsection_index = sectionscmb.SelectedIndex
        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' Returns the trimmed contents of the version file, or an empty string if it cannot be read.
    ''' </summary>
    Function versioninfo()
        Dim a As String = ""
        Try

            a = IO.File.ReadAllText(appPath & "\version")
        Catch
        End Try
        Return Trim(a)
    End Function
    Private Sub fentaVofrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        stbip = My.Settings.stbip
        stbuser = My.Settings.stbuser
        stbpass = My.Settings.stbpass
        kodipath = My.Settings.kodipath
        pythonpath = My.Settings.pythonpath
        lastaddon_index = My.Settings.lastaddon_index
        lastsection_index = My.Settings.lastsection_index
        debugmode = My.Settings.debugmode
        ' An empty or missing Python folder stops loading early, so debug visibility, the update
        ' counter and the title are not set.
        If pythonpath = "" Or Not IO.Directory.Exists(pythonpath) Then
            MsgBox(pythonpath & " python path is wrong,fill right path from settings and restart application")
            Exit Sub
        End If

        If debugmode = False Then
            debugdisable()
        Else
            debugenable()
        End If

        Dim cntr As String = My.Settings.updatecounter
        ' The counter string is converted, incremented and stored via Str, which adds a leading
        ' space for positive numbers: "4" becomes " 5", and Int accepts that form on the next run.
        cntr = Int(cntr) + 1
        My.Settings.updatecounter = Str(cntr)
        My.Settings.Save()
        Dim vers As String = versioninfo()
        Me.Text = vers & " JSmith-ExampleForum"
    End Sub
    ''' <summary>
    ''' Hides developer controls; the pro-only items depend on proenabled exactly as in debugenable.
    ''' </summary>
    Private Sub debugdisable()
        AddonToolStripMenuItem.Visible = False
        BoxToolStripMenuItem.Visible = False
        SoftwareToolStripMenuItem.Visible = False
        Button2.Visible = False
        Button3.Visible = False
        ShowLogFileToolStripMenuItem.Visible = False

        Button5.Visible = False
        Label5.Visible = False
        label1.Visible = False
        Label3.Visible = False
        DeveloperToolStripMenuItem.Visible = False
        If My.Settings.proenabled Then
            PackagesLogFileToolStripMenuItem.Visible = True
            RepoToolStripMenuItem.Visible = True
            ServerToolStripMenuItem.Visible = True
            ServerFileManagerToolStripMenuItem.Enabled = True
        Else
            PackagesLogFileToolStripMenuItem.Visible = False
            RepoToolStripMenuItem.Visible = False
            ServerToolStripMenuItem.Visible = False
            ServerFileManagerToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub debugenable()
        AddonToolStripMenuItem.Visible = True
        BoxToolStripMenuItem.Visible = True
        SoftwareToolStripMenuItem.Visible = True
        ShowLogFileToolStripMenuItem.Visible = True
        Button2.Visible = True
        Button3.Visible = True
        Button5.Visible = True
        Label5.Visible = True
        Label3.Visible = True
        label1.Visible = True

        DeveloperToolStripMenuItem.Visible = True
        If My.Settings.proenabled Then
            PackagesLogFileToolStripMenuItem.Visible = True
            RepoToolStripMenuItem.Visible = True
            ServerToolStripMenuItem.Visible = True
            ServerFileManagerToolStripMenuItem.Enabled = True
        Else
            PackagesLogFileToolStripMenuItem.Visible = False
            RepoToolStripMenuItem.Visible = False
            ServerToolStripMenuItem.Visible = False
            ServerFileManagerToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changing section clears the add-on list, records the index and rescans folders; the
    ''' resize-images item shows only for one section.
    ''' </summary>
    Private Sub sectionscmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sectionscmb.SelectedIndexChanged
        addonslst.Items.Clear()
        statuslbl.Text = ""
        lastsection_index = sectionscmb.SelectedIndex
        getaddons()
        If sectionscmb.SelectedItem = "E2iplayer" Then
            ResizeImagesToolStripMenuItem.Visible = True
        Else
            ResizeImagesToolStripMenuItem.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Copies wsyspath.py and __init__.py from appPath into the selected add-on folder, overwriting
    ''' existing copies; for the kodipath section it also writes a scripts_path file that points to
    ''' appPath\scripts.
    ''' </summary>
    Private Sub copywsyspath()
        Dim initdest As String
        Dim f As String = appPath & "\wsyspath.py"
        Dim destfile As String = appPath & "\addons\" & sectionscmb.SelectedItem & "\" & addonslst.SelectedItem & "\wsyspath.py"
        If sectionscmb.SelectedItem = "Kodi" Then
            destfile = kodipath & "\addons\" & addonslst.SelectedItem & "\wsyspath.py"

            IO.File.WriteAllText(kodipath & "\addons\" & addonslst.SelectedItem & "\scripts_path", appPath & "\scripts")
        End If
        If IO.File.Exists(f) = True Then
            IO.File.Copy(f, destfile, True)
        End If

        f = appPath & "\__init__.py"
        initdest = appPath & "\addons\" & sectionscmb.SelectedItem & "\" & addonslst.SelectedItem & "\__init__.py"
        If sectionscmb.SelectedItem = "Kodi" Then
            initdest = kodipath & "\addons\" & addonslst.SelectedItem & "\__init__.py"

            IO.File.WriteAllText(kodipath & "\addons\" & addonslst.SelectedItem & "\scripts_path", appPath & "\scripts")
        End If
        If IO.File.Exists(f) = True Then
            ' Resume Next suppresses a failed __init__.py copy, for example when the add-on folder
            ' is missing.
            On Error Resume Next
            IO.File.Copy(f, initdest, True)
        End If


    End Sub
    Private Sub addonslst_DoubleClick(sender As Object, e As EventArgs) Handles addonslst.DoubleClick

        menu_data.Clear()
        items_data.Clear()
        menulst.Items.Clear()
        itemslst.Items.Clear()
        countlbl.Text = itemslst.Items.Count
        copywsyspath()

        On Error Resume Next

        ' Deleting the old output first means its presence afterwards shows that this request
        ' produced it.
        If IO.File.Exists(data_file) = True Then IO.File.Delete(data_file)
        Dim request, file1 As String
        ' For section S and add-on A the request reads {'csection_id':'S','caddon_id':'A'}.
        request = "{'csection_id':'" & sectionscmb.SelectedItem & "'" + "," + "'caddon_id':" + "'" & addonslst.SelectedItem & "'" & "}"
        requestdata(request)

        ' The output is copied to file_addons.json so it survives when later requests overwrite
        ' data_file.
        file1 = appPath & "/tmp/" & "file_addons" & ".json"
        If IO.File.Exists(file1) Then IO.File.Delete(file1)
        If IO.File.Exists(data_file) Then
            IO.File.Copy(data_file, file1, True)
        Else

            statuslbl.Text = "No data found"
            Exit Sub
        End If
        menu_data.Clear()
        menulst.Items.Clear()
        itemslst.Items.Clear()
        readoutputdata(file1, menu_data, addonslst)

        countlbl.Text = itemslst.Items.Count
        On Error Resume Next
        menulst.Focus()
        menulst.Select()
        menulst.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Saves the selection at once, shows the add-on icon and fills two labels from readaddondata.
    ''' </summary>
    Private Sub addonslst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles addonslst.SelectedIndexChanged
        statuslbl.Text = ""
        Dim iconpath As String = ""
        lastaddon_index = addonslst.SelectedIndex
        My.Settings.lastaddon_index = lastaddon_index
        My.Settings.Save()
        iconpath = appPath & "\addons\" & sectionscmb.SelectedItem & "\" & addonslst.SelectedItem & "\icon.png"
        If sectionscmb.SelectedItem = "Kodi" Then
            iconpath = kodipath & "\addons\" & addonslst.SelectedItem & "\icon.png"
        End If
        Dim destp As String
        destp = appPath & "/tmp/icons/" & addonslst.SelectedItem & ".png"
        ' The previous image is disposed before replacement to release its resources.
        If iconpic.Image IsNot Nothing Then iconpic.Image.Dispose()
        iconpic.Image = Nothing
        Try

            ' The icon is loaded from a tmp copy because Image.FromFile keeps its source file
            ' locked; a missing icon leaves the picture empty.
            My.Computer.FileSystem.CopyFile(iconpath, destp, True)
            iconpic.Image = Image.FromFile(destp)
        Catch
        End Try

        Dim addoninfo As String = readaddondata()

        Try
            ' Field 3 goes to Label7 and field 2 to Label8; fewer than four fields or a Nothing
            ' result are swallowed by the Catch.
            Label7.Text = addoninfo.Split(";")(3)
            Label8.Text = addoninfo.Split(";")(2)
        Catch
        End Try
    End Sub
    Private Sub menulst_DoubleClick(sender As Object, e As EventArgs) Handles menulst.DoubleClick
        first = True
        Dim title, url, request, prmdata As String
        Dim cindex As Integer

        ' Menu fields: 1 is the title, 2 is the URL, 3 is the mode code that decides the action
        ' below.
        Dim params = getjparams(menu_data, menulst)
        If params Is Nothing Then Exit Sub
        prmdata = params(3)
        url = getjparams(menu_data, menulst)(2)
        title = getjparams(menu_data, menulst)(1)


        ' Modes -1 and 10 do nothing, mode 0 plays the URL directly, and the listed search modes
        ' first prompt for input.
        If prmdata = "-1" Then
            Exit Sub
        End If

        If prmdata = "0" Then
            playstream(url)
            Exit Sub
        End If
        If prmdata = "10" Then
            Exit Sub
        End If
        If prmdata = "103" Or prmdata = "503" Or prmdata = "603" Or prmdata = "703" Or prmdata = "803" Then

            If Not title.Contains("next") Then

            End If
            Dim p As Boolean = fillsearch(itemslst, prmdata)
            ' Cancelling or leaving the prompt empty stops here, so no request is sent.
            If Not p Then
                Exit Sub
            End If

        End If

        If IO.File.Exists(data_file) = True Then IO.File.Delete(data_file)
        cindex = menulst.SelectedIndex
        ' The request names the saved menu file and the row index, e.g. row 2 gives
        ' "file_addons,2".
        request = "file_addons" & "," & cindex
        requestdata(request)

        Dim file1 As String
        file1 = "file_items"
        file1 = appPath & "/tmp/" & file1 & ".json"
        If IO.File.Exists(file1) Then IO.File.Delete(file1)
        If IO.File.Exists(data_file) Then
            IO.File.Copy(data_file, file1, True)
        Else

            statuslbl.Text = "No data available"
            Exit Sub
        End If

        ' Resets psel to 41 empty slots and records the first item's index in slot 1, with the
        ' counter restarted at 1.
        ReDim psel(40)
        items_data.Clear()
        itemslst.Items.Clear()
        readoutputdata(file1, items_data, menulst)
        On Error Resume Next
        itemslst.Focus()
        itemslst.Select()
        itemslst.SelectedIndex = 0
        countlbl.Text = itemslst.Items.Count
        maxcounter = 1
        counterlbl.Text = 1
        psel(1) = itemslst.SelectedIndex
    End Sub


    Private Sub menulst_MouseHover(sender As Object, e As EventArgs) Handles menulst.MouseHover
        ' The tooltip shows the same field that menulst_DoubleClick reads as the mode code; Resume
        ' Next covers entries with fewer fields.
        If menulst.SelectedItem = Nothing Then Exit Sub

        On Error Resume Next
        Dim tips As String
        Dim vi = getjparams(menu_data, menulst)
        tips = vi(3)
        ToolTip2.Show(tips, menulst)

    End Sub

    ''' <summary>
    ''' Returns False for a blank answer; otherwise it saves the text as the next default and writes
    ''' it to search_file for the request that follows.
    ''' </summary>
    Private Function fillsearch(listbox As ListBox, mode As String)
        Dim answer, defaulttext As String
        Dim prompt As String = "Write your search text"
        defaulttext = My.Settings.searchtext
        ' Mode 503 asks for a page number with a default of 5 instead of the last search text.
        If mode = "503" Then
            prompt = "Enter page number."
            defaulttext = "5"
        End If
        answer = InputBox(prompt, "Search", defaulttext)
        If Trim(answer) = "" Then Return False
        My.Settings.searchtext = answer
        My.Settings.Save()
        File.WriteAllText(search_file, answer)
        Return True


    End Function
End Class
