Imports System.Net
Imports System.IO
Imports System.Diagnostics
Imports Newtonsoft.Json


Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

    ''' <summary>
    ''' Clears the status and the forward limit, and disposes the previous preview image so its file
    ''' or memory is released before a new one is shown.
    ''' </summary>
    Private Sub menulst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles menulst.SelectedIndexChanged
        statuslbl.Text = ""
        maxcounter = 0
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        PictureBox2.Image = Nothing
        Dim addon_base As String = appPath & "\addons\"

        ' Fallback preview: the selected add-on's icon.png, with the section name lowercased.
        Dim defaultpath As String = addon_base & LCase(sectionscmb.SelectedItem) & "\" & addonslst.SelectedItem & "\icon.png"
        ' The returned array is discarded; the call is kept for its side effect of filling label1,
        ' Label3, Label4, label2 and statuslbl from the selected menu entry.
        getjparams(menu_data, menulst)
        Dim image_url = ""
        Try
            Try
                ' Slot 4 is the image field. With no menu selection getjparams returns Nothing,
                ' indexing it throws, and the catch below falls back to the add-on icon.
                image_url = getjparams(menu_data, menulst)(4)
            Catch
                image_url = defaultpath
            End Try

            ' A local path is first tried as given, then relative to the add-on folder, then
            ' replaced by the icon. For example, "img/a.png" becomes
            ' appPath\addons\<section>\<addon>\img/a.png when it is not found as given.
            If Not image_url.StartsWith("http") Then
                'not a url
                If Not System.IO.File.Exists(image_url) Then
                    Dim image_base As String = appPath & "\addons\"

                    image_url = image_base & LCase(sectionscmb.SelectedItem) & "\" & addonslst.SelectedItem & "\" & image_url
                End If

                If Not System.IO.File.Exists(image_url) Then
                    image_url = defaultpath
                End If

            Else
                'a url
                If itemslst.SelectedIndex = 0 And first = True Then
                    first = False
                Else
                    downloadimage(image_url, PictureBox2)
                End If

                ' Only local images go on to the copy step below.
                Return
            End If


            ' Image.FromFile keeps its source file open until the image is disposed, so loading a
            ' copy in tmp\icons leaves the add-on's own file unlocked. The copy overwrites any
            ' earlier icon with the same file name.
            Dim icon_file = IO.Path.GetFileName(image_url)
            Dim destination = appPath & "/tmp/icons/" & icon_file
            Try
                My.Computer.FileSystem.CopyFile(image_url, destination, True)
                PictureBox2.Image = Image.FromFile(destination)
            Catch
            End Try
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Opens the double-clicked item according to its mode (slot 3): -1 does nothing, 0 plays slot
    ''' 2, and the search modes may first ask for input. Every other mode requests a new listing one
    ''' level deeper.
    ''' </summary>
    Private Sub itemslst_DoubleClick(sender As Object, e As EventArgs) Handles itemslst.DoubleClick
        first = True
        Dim srv_categ = ""

        'play mode
        Dim params = getjparams(items_data, itemslst)
        If params Is Nothing Then Return
        srv_categ = params(3)

        If srv_categ = "-1" Then
            Return
        End If

        If srv_categ = "0" Then
            'play resolved or unresolved url using player
            playstream(getjparams(items_data, itemslst)(2))
            Return
        End If

        'dir or search mode
        If srv_categ = "103" Or srv_categ = "503" Or srv_categ = "603" Or srv_categ = "703" Or srv_categ = "803" Then
            If Not LCase(getjparams(items_data, itemslst)(1)).Contains("next page") Then
                Dim checkresult As Boolean = fillsearch(itemslst, srv_categ)
                If checkresult = False Then
                    Return
                End If
            End If

        End If

        ' counterlbl holds the current depth. It serves as the index into psel and as the number
        ' in the saved file names.
        Dim cnt As Integer = Int(counterlbl.Text)

        'initialize json files each time a new category is subscribed
        If System.IO.File.Exists(data_file) Then
            System.IO.File.Delete(data_file)
        End If

        Dim request As String
        Dim selected_category As Integer = itemslst.SelectedIndex
        Dim prev_file = ""
        ' The request names the file holding the current list plus the chosen index. For example,
        ' depth 3 with index 5 sends "file_items2,5", while depth 0 or 1 uses plain "file_items".
        If cnt < 2 Then
            prev_file = "file_items"
        Else
            prev_file = "file_items" & cnt - 1
        End If

        request = prev_file & "," & selected_category
        requestdata(request)

        Dim jfilename As String
        ' The new listing is saved as tmp/file_items<depth>.json. fillpredata(depth + 1) reads
        ' this same file when the user navigates back here.
        jfilename = "file_items" & cnt
        jfilename = appPath & "/tmp/" & jfilename & ".json"


        If System.IO.File.Exists(jfilename) Then
            System.IO.File.Delete(jfilename)

        End If

        If System.IO.File.Exists(data_file) Then
            System.IO.File.Copy(data_file, jfilename, True)
        Else
            statuslbl.Text = "No data found"
            Return
        End If

        ' Stores the chosen index before the list is cleared, so fillpredata can reselect it when
        ' returning to this depth.
        psel(cnt) = itemslst.SelectedIndex
        '' OPEN JSON FILE
        itemslst.Items.Clear()
        items_data.Clear()
        pselecteditems.Clear()

        readoutputdata(jfilename, items_data, itemslst)


        If itemslst.Items.Count < 1 Then

        End If
        ' Errors from here on are skipped. For example, setting SelectedIndex to 0 on an empty
        ' list throws, and the label and button updates still run.
        On Error Resume Next

        countlbl.Text = itemslst.Items.Count
        itemslst.Focus()
        itemslst.Select()
        itemslst.SelectedIndex = 0
        countlbl.Text = itemslst.Items.Count
        cnt = cnt + 1
        counterlbl.Text = cnt
        ' maxcounter is set equal to the new depth, so the forward button is always disabled right
        ' after opening a level. It is enabled again only by prebtn.
        maxcounter = cnt
        If cnt > 0 Then
            prebtn.Enabled = True
        Else
            prebtn.Enabled = False
        End If

        If cnt < maxcounter Then
            forbtn.Enabled = True
        Else
            forbtn.Enabled = False
        End If

    End Sub


    'Returns the parameters of the selected item as an array
    'which is generated using split function
    'using a ";" character as delimiting character.
    Function getparams(data As ArrayList, box As ListBox)
        Dim p As ArrayList = Nothing

        Try
            ' The entry at the selected index is split on ";", so "a;b;c" gives {"a","b","c"}. Any
            ' failure, such as SelectedIndex -1, returns Nothing.
            Dim params = data(box.SelectedIndex).split(";")

            Return params
        Catch
            Return p
        End Try

    End Function

    Private Sub itemslst_MouseHover(sender As Object, e As EventArgs) Handles itemslst.MouseHover

    End Sub

    ''' <summary>
    ''' Shows the selected item's url, mode and page in the labels and loads its image into
    ''' PictureBox1. Unlike the menu handler, the section name is not lowercased in the fallback
    ''' path.
    ''' </summary>
    Private Sub itemslst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles itemslst.SelectedIndexChanged
        statuslbl.Text = ""
        label1.Text = ""
        Dim addon_base As String = appPath & "\addons\"
        Dim defaultpath As String = addon_base & sectionscmb.SelectedItem & "\" & addonslst.SelectedItem & "\icon.png"
        Dim image_url = ""

        ' When p is Nothing, both Try blocks below throw at their first index and are silently
        ' skipped.
        Dim p As Object() = getjparams(items_data, itemslst)
        Try
            label1.Text = p(2)
            Label3.Text = p(3)

            Label4.Text = p(5)

        Catch ex As Exception
        End Try

        Try
            image_url = p(4)

            Dim image_exist = System.IO.File.Exists(image_url)
            ' The icon fallback is used only for a string that is neither an http address nor an
            ' existing file. Everything else, including existing local paths, goes through
            ' downloadimage, and the Return skips the FromFile load.
            If Not image_url.StartsWith("http") And image_exist = False Then
                'not a url
                image_url = defaultpath
            Else
                'a url
                If itemslst.SelectedIndex = 0 And first = True Then
                    first = False
                Else
                    downloadimage(image_url)
                End If
                Return
            End If
            ' The old image is disposed before it is replaced, so the file it was loaded from is
            ' released.
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            PictureBox1.Image = Image.FromFile(image_url)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PictureBox1 is the default target. Any download or decode error is skipped, which leaves the
    ''' box's current image in place.
    ''' </summary>
    Private Sub downloadimage(url As Object, Optional box As PictureBox = Nothing)
        If box Is Nothing Then box = PictureBox1
        On Error Resume Next
        Using wClient As New WebClient
            box.Image = Image.FromStream(New MemoryStream(wClient.DownloadData(CStr(url))))
        End Using

    End Sub

    Private Sub fillpredata(counter)
        Dim pathdata = ""


        ' Reloads the list shown at a given depth from the file saved one level up. For example,
        ' counter 3 reads file_items2.json, and counter 0 or 1 reads file_items.json.
        If counter < 2 Then
            pathdata = appPath & "\tmp\file_items.json"
        Else
            pathdata = appPath & "\tmp\" & ("file_items") & (counter - 1) & ".json"
        End If

        ' Both lists are cleared before the existence check, so a missing file leaves the list
        ' empty.
        items_data.Clear()
        itemslst.Items.Clear()

        If System.IO.File.Exists(pathdata) Then
            readoutputdata(pathdata, items_data, itemslst)
        Else
            statuslbl.Text = "No data available"
            Return
        End If

        On Error Resume Next

        countlbl.Text = itemslst.Items.Count
        itemslst.Focus()
        itemslst.Select()
        countlbl.Text = itemslst.Items.Count
        ' Restores the index stored by itemslst_DoubleClick. An index that is missing or out of
        ' range is skipped by On Error Resume Next.
        itemslst.SelectedIndex = psel(counter)
    End Sub

    Private Sub prebtn_Click(sender As Object, e As EventArgs) Handles prebtn.Click
        Dim cnt As Integer = Int(counterlbl.Text)

        ' Stepping back is allowed only down to depth 1. For example, depth 3 becomes 2, which
        ' reads file_items1.json and reselects psel(2).
        If cnt > 1 Then
            cnt = cnt - 1
            counterlbl.Text = cnt

            fillpredata(cnt)

            prebtn.Enabled = True
            forbtn.Enabled = True
        Else
            prebtn.Enabled = False
            Try

                ' The label text is converted implicitly to the psel index, and any failure is
                ' ignored.
                itemslst.SelectedIndex = psel(counterlbl.Text)

            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub playtube()
        Dim filebat As String
        Dim exe As String
        Dim param As Object
        Dim parampart2 = "pause"
        ' The console stays open with pause only in debug mode.
        If debugmode = True Then
            parampart2 = "pause"
        Else
            parampart2 = ""
        End If

        filebat = Application.StartupPath & "\data2.bat"
        ' The batch is written in append mode below, so it is deleted first.
        If IO.File.Exists(filebat) Then
            IO.File.Delete(filebat)
        End If

        exe = pythonpath & "/python"
        param = appPath & "/scripts/tube_resolver/plugin.py"

        Dim param1 = Trim(label1.Text)
        Dim firstcommand = ""
        ' For YouTube addresses, defaultfile is opened through the shell before the resolver batch
        ' runs.
        If param1.Contains("youtube.com") Then
            Try
                ShellExecute(defaultfile)
            Catch ex As Exception
                statuslbl.Text = ex.Message
                Return
            End Try

        End If


        ' Escaping order matters. Quotes become %22 before % is doubled, so the batch sees %%22
        ' instead of a %2 parameter reference, and ^ is doubled before | < > get their caret. For
        ' example, a"b|c becomes a%%22b^|c.
        param1 = Replace(param1, "&", "@")
        param1 = Replace(Replace(param1, vbCr, ""), vbLf, "")
        param1 = Replace(Replace(param1, """", "%22"), "%", "%%")
        param1 = Replace(param1, "^", "^^")
        param1 = Replace(Replace(Replace(param1, "|", "^|"), "<", "^<"), ">", "^>")

        ' Writes one command line: quoted python, quoted plugin.py, '1', then the escaped text in
        ' single quotes, followed by pause or nothing.
        firstcommand = "" & vbNewLine & """" & exe & """ """ & param & """ '" & 1 & "' " & "'" & param1 & "'" & Chr(13) & vbLf & parampart2

        My.Computer.FileSystem.WriteAllText(filebat, firstcommand, True)

        ShellandWait(filebat)
    End Sub


    ''' <summary>
    ''' Turns every JSON token that carries a value, whether a property name or a scalar, into an
    ''' entry "&lt;group&gt;;&lt;second path segment&gt;;&lt;value&gt;". For example, path
    ''' "[0].title" gives "title".
    ''' </summary>
    Public Function readjputdata(oparamfile As String, data As ArrayList, box As ListBox, data_file As String)
        Dim sjParam As String

        Dim reader As JsonTextReader

        sjParam = IO.File.ReadAllText(oparamfile)
        reader = New JsonTextReader(New StringReader(sjParam))
        Dim categorycount = 0
        While reader.Read()
            If reader.Value IsNot Nothing Then
                ' A path with no "." (a top-level token) makes index 1 throw out of the method.
                Dim jpath = reader.Path.Split(".")(1)
                Dim value = reader.Value.ToString()

                ' The group number grows each time any token's value is exactly "category". Str
                ' puts a leading space before non-negative numbers (" 2"), which CInt accepts
                ' later.
                If value = "category" Then categorycount += 1
                Dim newjsondata = Str(categorycount) &
                        ";" & jpath & ";" & value

                data.Add(newjsondata)
            End If
        End While

        ' Always returns Nothing; the results are only the entries added to data.
        Return Nothing
    End Function

    Private Function cleancolor(txt As String)


        ' Removes each of these eight literal codes wherever it occurs. The ? characters are plain
        ' text to Contains and Replace, not wildcards.
        Dim cval(7) As String
        cval(0) = "\c000000??"
        cval(1) = "\c0000??00"
        cval(2) = "\c00??0000"
        cval(3) = "\c00????00"
        cval(4) = "\c0000????"
        cval(5) = "\c00??00??"
        cval(6) = "\c00??????"
        cval(7) = "\c00808080"

        Dim result = txt
        For Each colorcode In cval
            If txt.Contains(colorcode) Then
                txt = Replace(txt, colorcode, "")
                result = txt
            End If

        Next
        Return result
    End Function


    ''' <summary>
    ''' Works like getjparams but reads the group one below the selected index. It also stores
    ''' need_resolve in slot 3, where a later mode or need_resolve entry overwrites an earlier one.
    ''' </summary>
    Function getjparams2(data As ArrayList, box As ListBox)

        Dim jvalues(8) As String
        Dim selected_item = box.SelectedIndex

        For Each line As String In data

            Dim par = Split(line, ";")


            ' A first field that CInt cannot convert throws out of the method, because this loop
            ' is not inside a Try.
            If CInt(par(0)) = selected_item - 1 Then
                jvalues(0) = jvalues(0) & line
                jvalues(0) = cleancolor(jvalues(0))

                If par(1) = "title" Then
                    Dim clean_name As String = ""

                    'var name will change as select button is pressed
                    clean_name = cleancolor(par(2))
                    jvalues(1) = clean_name
                End If

                If par(1) = "url" Then
                    jvalues(2) = par(2)
                End If

                If par(1) = "mode" Then
                    jvalues(3) = par(2)
                End If

                If par(1) = "need_resolve" Then
                    jvalues(3) = par(2)
                End If

                If par(1) = "image" Then
                    jvalues(4) = par(2)
                End If

                If par(1) = "page" Then
                    jvalues(5) = par(2)
                End If

                If par(1) = "desc" Then
                    jvalues(6) = par(2)
                End If

                If par(1) = "extra" Then
                    jvalues(7) = jvalues(7) & "|" & par(2)
                End If

            End If

        Next

        Try
            label1.Text = jvalues(2)
            Label3.Text = jvalues(3)

            Label4.Text = jvalues(5)
            label2.Text = jvalues(7)
            statuslbl.Text = jvalues(6)
        Catch ex As Exception
        End Try

        Return jvalues

    End Function

    ''' <summary>
    ''' Collects the fields of the selected entry into slots: 0 all raw lines joined and cleaned, 1
    ''' title, 2 url, 3 mode, 4 image, 5 page, 6 desc, and 7 every extra joined with a leading "|".
    ''' </summary>
    Public Function getjparams(data As ArrayList, box As ListBox)
        Dim jvalues(8) As String
        Dim selected_item = box.SelectedIndex

        If selected_item = -1 Then
            statuslbl.Text = "No selected addon"
            Return Nothing
        End If

        For Each line As String In data

            Dim par = Split(line, ";")
            ' An entry with group -1 and key "name" anywhere in data switches the whole lookup to
            ' getjparams2, and any slots already gathered are discarded.
            If CInt(par(0)) = -1 And par(1) = "name" Then
                Return getjparams2(data, box)
            End If

            If CInt(par(0)) = selected_item Then
                jvalues(0) = jvalues(0) & line
                jvalues(0) = cleancolor(jvalues(0))

                If par(1) = "title" Then
                    Dim clean_name As String = ""

                    'var name will change as select button is pressed
                    clean_name = cleancolor(par(2))

                    jvalues(1) = clean_name
                End If

                If par(1) = "url" Then
                    jvalues(2) = par(2)
                End If

                If par(1) = "mode" Then
                    jvalues(3) = par(2)
                End If

                If par(1) = "image" Then
                    jvalues(4) = par(2)
                End If

                If par(1) = "page" Then
                    jvalues(5) = par(2)
                End If

                If par(1) = "desc" Then
                    jvalues(6) = par(2)
                End If

                If par(1) = "extra" Then
                    jvalues(7) = jvalues(7) & "|" & par(2)
                End If


            End If
        Next

        Try
            label1.Text = jvalues(2)
            Label3.Text = jvalues(3)

            Label4.Text = jvalues(5)
            label2.Text = jvalues(7)
            statuslbl.Text = jvalues(6)

        Catch ex As Exception
        End Try
        Return jvalues
    End Function

    ''' <summary>
    ''' A Nothing url does nothing. YouTube addresses go to playtube, which reads the address from
    ''' label1, set by getjparams to the same url slot. Anything else is opened with the player from
    ''' getplayerexe, and its errors go to the status label.
    ''' </summary>
    Private Sub playstream(url As String)

        If url Is Nothing Then
            Return
        End If


        If url.StartsWith("plugin://plugin.video.youtube") Or url.Contains("youtube.com") Then
            playtube()
            Return
        End If

        Try

            Dim player_exe = getplayerexe()

            Process.Start(player_exe, url)

        Catch ex As Exception
            statuslbl.Text = ex.Message
        End Try

    End Sub

    Private Sub forbtn_Click(sender As Object, e As EventArgs) Handles forbtn.Click
        Dim cnt As Integer = Int(counterlbl.Text)

        ' Forward moves one level while below maxcounter. For example, with maxcounter 4 and depth
        ' 2 it moves to 3 and reads file_items2.json. maxcounter is reset to 0 when the menu
        ' selection changes.
        If cnt <= maxcounter - 1 Then
            cnt = cnt + 1
            counterlbl.Text = cnt
            fillpredata(cnt)
            forbtn.Enabled = True
            prebtn.Enabled = True
        ElseIf cnt = maxcounter Then
            forbtn.Enabled = False

            Try
                itemslst.SelectedIndex = psel(counterlbl.Text)

            Catch ex As Exception

            End Try
        Else
            forbtn.Enabled = False

            Try
                itemslst.SelectedIndex = psel(counterlbl.Text)

            Catch ex As Exception

            End Try
        End If

    End Sub


    ''' <summary>
    ''' Starts PowerShell, kept open by -NoExit, with File pasted into the command as is. flag is
    ''' never set, so the result is always False, and Start errors are not caught.
    ''' </summary>
    Public Function pShellExecute(ByVal File As String) As Boolean
        Dim proc As Process
        Dim flag As Boolean

        proc = New Process
        Dim argument = "-NoExit -Command " & File & ""

        proc.StartInfo.WorkingDirectory = Environment.SystemDirectory & "\WindowsPowershell\v1.0\"

        proc.StartInfo.FileName = "powershell.exe"
        proc.StartInfo.Arguments = argument

        proc.StartInfo.UseShellExecute = True
        proc.Start()

        Return flag
    End Function

    ''' <summary>
    ''' With UseShellExecute the shell opens File with its associated program, so documents and
    ''' folders work as well as executables. Dispose releases only the Process object; the started
    ''' program keeps running. The result is always False.
    ''' </summary>
    Public Function ShellExecute(ByVal File As String) As Boolean
        Dim proc As Process
        Dim flag As Boolean
        proc = New Process
        Try
            proc.StartInfo.FileName = File
            proc.StartInfo.UseShellExecute = True
            proc.StartInfo.RedirectStandardOutput = False
            proc.Start()
            proc.Dispose()
        Catch
            statuslbl.Text = "unable to open the file"
        End Try
        Return flag
    End Function

    ''' <summary>
    ''' Behaves exactly like ShellExecute.
    ''' </summary>
    Public Function pwShellExecute(ByVal File As String) As Boolean
        Dim proc As Process
        Dim flag As Boolean
        proc = New Process
        Try
            proc.StartInfo.FileName = File
            proc.StartInfo.UseShellExecute = True
            proc.StartInfo.RedirectStandardOutput = False
            proc.Start()
            proc.Dispose()
        Catch
            statuslbl.Text = "unable to open the file"
        End Try
        Return flag
    End Function

    Private Sub statuslbl_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub SettingsToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub SplitContainer4_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer4.Paint

    End Sub


    Private Sub InstallAddonFromArchiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallAddonFromArchiveToolStripMenuItem.Click
        ' After the install dialog closes, the add-on list is rebuilt so a newly installed add-on
        ' appears.
        zipfrm.ShowDialog()
        addonslst.Items.Clear()
        getaddons()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click

        Dim frm As New settfrm

        frm.ShowDialog()

        ' Debug mode is reapplied from the saved setting once the settings dialog closes.
        If My.Settings.debugmode = True Then
            debugenable()

        Else
            debugdisable()

        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CreateNewAddonsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewAddonsToolStripMenuItem.Click
        Dim frm As New newfrm
        frm.ShowDialog()
    End Sub

    Private Sub AddonInfoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddonInfoToolStripMenuItem1.Click
        If addonslst.SelectedItem Is Nothing Then
            Return
        End If

        ' openfile is set only while Form3 is shown and cleared afterwards, so a Form3 opened
        ' later from Plugin settings does not see addon.xml from here.
        openfile = "addon.xml"
        Dim frm As New Form3
        frm.ShowDialog()
        openfile = ""
    End Sub

    Private Sub PluginSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PluginSettingsToolStripMenuItem.Click
        Dim frm As New Form3
        frm.ShowDialog()
    End Sub

    Private Sub findtxt_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SplitContainer3_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer3.Paint

    End Sub
End Class
