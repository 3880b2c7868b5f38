' Edits the table of supported video hosts kept in supservers.py as a Python dict literal, and
' opens or creates the Python resolver modules behind those hosts. Form8_Load parses the dict into
' ListBox1 as "host,module,resolver" strings. The button handlers change that list in memory, and
' Button2 writes the whole list back. ComboBox1 picks the resolver family, and its change event
' refills the module lists from a folder of .py files or from a text list, keeping the folder in
' ddir for later path building. Button2's Enabled state serves as the unsaved-changes flag that
' FormClosing checks, and ComboBox3's value is persisted to settings and resolver.txt.
Imports System.Net
Imports System.IO
Public Class Form8
    ''' <summary>
    ''' Folder (or, after getfiles2, list file) that the module lists were last filled from; Button7
    ''' and Button8 reuse it to build youtube_dl paths, so it reflects whichever of getfiles or
    ''' getfiles2 ran last.
    ''' </summary>
    Dim ddir As String

    Private Sub Form8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick


    End Sub

    ''' <summary>
    ''' The default server is stored twice on every close: in the user settings, read back in
    ''' Form8_Load, and in resolver.txt beside the Python scripts. ComboBox3_SelectedIndexChanged
    ''' also writes that file as soon as the choice changes.
    ''' </summary>
    Private Sub Form8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        My.Settings.default_server = ComboBox3.Text
        My.Settings.Save()
        'actualzar el archivo
        Dim filePath As String = Application.StartupPath & "\scripts\script.module.urlresolver\lib\urlresolver\resolver.txt"
        File.WriteAllText(filePath, ComboBox3.Text)

    End Sub

    ''' <summary>
    ''' Button2 stays enabled from any list edit until a successful save, so an enabled Button2
    ''' means unsaved edits; answering No sets e.Cancel and keeps the form open, while Yes closes it
    ''' and discards the list.
    ''' </summary>
    Private Sub Form8_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim answer As DialogResult
        If Button2.Enabled = True Then
            answer = MessageBox.Show("Changes not saved ,exist now?", "Delete", MessageBoxButtons.YesNo)
            'on cancel button 
            If answer = Windows.Forms.DialogResult.No Then
                e.Cancel = True

            Else
            End If
        End If


    End Sub

    ''' <summary>
    ''' Reads the supported_servers dict, one entry per line, into ListBox1; then fills the module
    ''' lists and tries to preselect the entry matching the domain of the URL in fentaVofrm.label1.
    ''' </summary>
    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'read servers

        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/supservers.py"
        Dim arr As Object
        Dim line As String
        arr = IO.File.ReadAllLines(filePath)
        ListBox1.Items.Clear()
        Dim host As String
        Dim newmodule As String
        Dim url As String
        Dim urlfile As String
        ComboBox3.Text = My.Settings.default_server

        ' A line such as '  "streamin":["streamin","urlresolver"],' becomes "
        ' streamin:streamin,urlresolver," after quotes and brackets are stripped. Splitting on ':'
        ' and then ',' gives host "  streamin", module "streamin" and third field "urlresolver",
        ' and the trimmed item is "streamin,streamin,urlresolver". The parse expects exactly one
        ' colon per entry, before the list.
        For Each line In arr
            ' The opening line is reduced to whatever follows the brace, so an entry written on
            ' that same line is still parsed.
            If line.Contains("supported_servers={") Then line = line.Replace("supported_servers={", "")
            ' Reading stops at the first line containing a closing brace, so any entry on that
            ' line is not loaded; Button2 writes the brace on a line of its own.
            If line.Contains("}") Then Exit For
            If Trim(line) = "" Then Continue For

            If line.Contains("""") Then line = line.Replace("""", "")
            line = Replace(line, "[", "")
            line = Replace(line, "]", "")
            host = line.Split(":")(0)
            newmodule = line.Split(":")(1).Split(",")(0)
            url = line.Split(":")(1).Split(",")(1)
            urlfile = host & "," & newmodule & "," & url

            If Trim(line) <> "" Then ListBox1.Items.Add(Trim(urlfile))



        Next line

        ' Runs before ComboBox2.Text is set below, so the module list is already filled when the
        ' domain is placed in it.
        getfiles()
        ' pre-load ListBox lista
        Dim auxstr As String = GetDomain(fentaVofrm.label1.Text)
        ComboBox2.Text = auxstr
        auxstr = "pelisresolver:" & auxstr
        Dim pos As Integer


        ' ListBox.FindString does a case-insensitive prefix search and returns -1 when nothing
        ' matches; assigning -1 to SelectedIndex clears the selection.
        pos = ListBox1.FindString(auxstr)
        ListBox1.SelectedIndex = pos
        If pos = 0 Then
            auxstr = "urlresolver;" & auxstr
            ListBox1.SelectedIndex = ListBox1.FindString(auxstr)
        End If
        If auxstr = "" Then ListBox1.SelectedIndex = -1

        ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged when the index changes,
        ' which reloads the module lists; the empty Catch covers a ComboBox1 with no items.
        Try
            ComboBox1.SelectedIndex = 0

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Fills ComboBox2 for the e2ipresolver family from a text file instead of a folder. Each
    ''' non-blank line is cut at its first dot and lower-cased, so "Vidto.me" becomes "vidto".
    ''' ComboBox4 is left as it was.
    ''' </summary>
    Private Sub getfiles2()
        ComboBox2.Items.Clear()

        Dim arr() As String
        Dim line As String
        Dim item As String
        Dim splitline() As String
        Try
            ddir = Application.StartupPath & "\scripts\script.module.urlresolver\lib\IPTVPlayer\e2ipreslover.txt"
            arr = IO.File.ReadAllLines(ddir)

            For Each line In arr
                If Trim(line) = "" Then Continue For
                splitline = line.Split(".")
                item = LCase(splitline(0))

                ComboBox2.Items.Add(item)

            Next line
            ' Tries to select the module named by the selected list entry; any exception here only
            ' clears ComboBox2's text, while a failure to read the file is reported by the outer
            ' Catch.
            Try
                If ListBox1.SelectedIndex > -1 Then ComboBox2.SelectedItem = ListBox1.SelectedItem.split(":")(0)
            Catch ex As Exception
                ComboBox2.Text = ""
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the .py modules of the folder chosen by ComboBox1.Text into both ComboBox2 and
    ''' ComboBox4, skipping names that start with __init__. Any text other than urlresolver,
    ''' pelisresolver or youtube_dl, including tsresolver or an empty box, selects the hosts folder.
    ''' </summary>
    Private Sub getfiles()
        ComboBox2.Items.Clear()
        ComboBox4.Items.Clear()
        Dim di As IO.DirectoryInfo
        Dim aryFi As IO.FileInfo()
        Dim fi As IO.FileInfo
        Dim modulename As String
        If ComboBox1.Text = "urlresolver" Then
            ddir = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/plugins"
        ElseIf ComboBox1.Text = "pelisresolver" Then
            ddir = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers"
        Else ' youtube_dl

            If ComboBox1.Text = "youtube_dl" Then
                ddir = Application.StartupPath & "/scripts/script.module.urlresolver/lib/youtube_dl/extractor"
            Else
                ddir = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/hosts"
            End If
        End If
        Try
            di = New IO.DirectoryInfo(ddir)
            aryFi = di.GetFiles

            For Each fi In aryFi
                If fi.ToString.StartsWith("__init__") Then Continue For
                If fi.ToString.EndsWith(".py") Then
                    ' Removes the extension from the name, so "streamin.py" is listed as
                    ' "streamin".
                    modulename = Replace(fi.ToString, ".py", "")
                    ComboBox2.Items.Add(modulename)
                    ComboBox4.Items.Add(modulename)

                End If
                ' The selection attempt sits inside the file loop, so it runs once per file and
                ' the last pass decides the selection.
                Try
                    If ListBox1.SelectedIndex > -1 Then ComboBox2.SelectedItem = ListBox1.SelectedItem.split(":")(0)

                Catch ex As Exception
                    ComboBox2.Text = ""

                End Try

            Next fi
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Function GetDomain(ByVal url As String) As String
        On Error Resume Next
        Dim uri As New System.Uri(url)
        Dim host As String = uri.Host
        host = host.Replace("www.", "")
        Return host.Substring(0, host.IndexOf("."))
    End Function

    ''' <summary>
    ''' Copies the three comma fields of the selected entry into the editors: field 0 to ComboBox4,
    ''' field 1 to ComboBox2 and field 2 to ComboBox1. ComboBox1 is set first because changing it
    ''' can run getfiles, which clears ComboBox2. With no selection, On Error Resume Next skips each
    ''' line and leaves the boxes unchanged.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
        ComboBox1.Text = ListBox1.SelectedItem.ToString.Split(",")(2)
        ComboBox2.Text = ListBox1.SelectedItem.ToString.Split(",")(1)
        ComboBox4.Text = ListBox1.SelectedItem.ToString.Split(",")(0)
    End Sub

    ''' <summary>
    ''' Rewrites the selected entry in place from the editors, in the same host,module,resolver
    ''' order that Button2 writes out.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text = "" Or ComboBox2.Text = "" Then

            MsgBox("Incomplete information,nothing done")
            Exit Sub
        End If
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("No selected item")
            Exit Sub
        End If
        ListBox1.Items.Item(ListBox1.SelectedIndex) = ComboBox4.Text & "," & ComboBox2.Text & "," & ComboBox1.Text
        Button2.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds the whole dict text from ListBox1 and overwrites supservers.py. The entry
    ''' "streamin,streamin,urlresolver" is written as '  "streamin":["streamin","urlresolver"],'.
    ''' Every entry, the last included, ends with a comma, and the closing brace goes on its own
    ''' line, which Form8_Load relies on when reading the file back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/supservers.py"
        Dim text_to_write As String
        Dim line As String

        text_to_write = "supported_servers={" & vbCrLf
        Dim separator As String = "}"
        Dim indent As String = "  "
        Dim line_separated As String
        Dim host, newmodule, url As String
        Try
            For Each line In ListBox1.Items


                ' Fields are taken by comma position, so a value containing a comma would shift
                ' the fields after it.
                host = line.Split(",")(0)
                url = line.Split(",")(2)
                newmodule = line.Split(",")(1)
                host = """" & host & """"
                newmodule = """" & newmodule & """"
                url = """" & url & """"


                line_separated = host & ":[" & newmodule & "," & url & "]"


                text_to_write = text_to_write & indent & line_separated & "," & vbCrLf
            Next line
            text_to_write = text_to_write & vbCrLf & indent & separator


            IO.File.WriteAllText(filePath, text_to_write)
            ' Disabling Button2 clears the unsaved flag, so FormClosing will close without asking.
            Button2.Enabled = False
        Catch ex As Exception
            MsgBox("servers not save")
            Button2.Enabled = True
            Exit Sub
        End Try

        MsgBox("Servers saved to supserver.py")
    End Sub

    ''' <summary>
    ''' Selects the first entry whose text starts with ComboBox4's host name, case-insensitive; an
    ''' empty name or no match leaves nothing selected.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '   busca en ListBox1 los datos de  ComboBox4 y los selecciona
        Dim strFind As String
        Dim pos As Integer


        strFind = ComboBox4.Text

        'busca la primera concurrencia 'addon:'
        If strFind = "" Then
            ListBox1.SelectedIndex = -1
            Exit Sub
        End If
        pos = ListBox1.FindString(strFind)
        ListBox1.SelectedIndex = pos

        pos = ListBox1.FindString(strFind)

        ListBox1.SelectedIndex = pos


    End Sub

    ''' <summary>
    ''' Adds a host,module,resolver entry at the end of the list. The lookup prefix includes the
    ''' trailing comma, so host "stream" does not match an entry for "streaminx". If the host exists
    ''' and the user agrees, the old entry is removed and the new one is appended.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'add server

        Dim pos As Integer = ListBox1.FindString(ComboBox4.Text & ",")
        Dim myMsgBoxResult As MsgBoxResult

        If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox4.Text = "" Then

            MsgBox("Incomplete information,nothing done")
            Exit Sub
        End If
        If pos > -1 Then


            myMsgBoxResult = MsgBox("Server is already added,update", MsgBoxStyle.YesNo, "Warning")
            If myMsgBoxResult = MsgBoxResult.No Then
                Exit Sub
            Else
                ListBox1.SelectedIndex = pos
                ListBox1.Refresh()
                ListBox1.Items.Remove(ListBox1.SelectedItem)
            End If
        End If

        ' The new entry is always appended at the end, even when it replaces an existing one.
        ListBox1.Items.Add(ComboBox4.Text & "," & ComboBox2.Text & "," & ComboBox1.Text)
        ListBox1.Refresh()
        ' Selecting the new item runs ListBox1_SelectedIndexChanged, which loads its fields back
        ' into the editors.
        ListBox1.SelectedItem = ComboBox4.Text & "," & ComboBox2.Text & "," & ComboBox1.Text
        Button2.Enabled = True

    End Sub

    ''' <summary>
    ''' Removes the selected entry and moves the selection up one. For example, removing index 3
    ''' selects index 2, while removing index 0 leaves nothing selected.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'delete server

        Dim indx As Integer = ListBox1.SelectedIndex
        If indx < 0 Then
            Exit Sub
        End If


        ListBox1.Items.Remove(ListBox1.SelectedItem)


        ListBox1.Refresh()

        If indx - 1 <> -1 Then


            ListBox1.SelectedIndex = indx - 1

        End If
        Button2.Enabled = True


    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' The e2ipresolver family keeps its module names in a text list, so it uses getfiles2; every
    ''' other family is listed from a folder of .py files.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.SelectedItem = "e2ipresolver" Then
            getfiles2()
        Else
            getfiles()

        End If
    End Sub
    ''' <summary>
    ''' Looks in the chosen plugin module for the first trimmed line starting with "pattern" and
    ''' takes the text between its first two single quotes. For example, pattern = '(foo\.com)/(.+)'
    ''' yields (foo\.com)/(.+).
    ''' </summary>
    Private Sub getpattern()

        If ComboBox1.Text = "pelisresolver" Then
            Exit Sub
        End If
        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/plugins/" & ComboBox2.Text & ".py"

        Dim arr As Object = IO.File.ReadAllLines(filePath)
        Dim line As String
        Dim pattern As String

        For Each line In arr
            line = line.Trim
            If line.StartsWith("pattern") Then
                pattern = line.Substring(line.IndexOf("'") + 1, line.IndexOf("'", line.IndexOf("'") + 1) - line.IndexOf("'") - 1)
                Exit For
            End If

        Next line


    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Opens the module behind the current editor values in IDLE. The plugins folder is the
    ''' default, youtube_dl uses ddir, and the pelisresolver and tsresolver families have fixed
    ''' folders. For e2ipresolver the shared urlparser.py opens whatever module is named.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        'Edit server module

        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/plugins/" & ComboBox2.Text & ".py"
        If ComboBox1.Text = "youtube_dl" Then
            filePath = ddir & "/" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "pelisresolver" Then
            filePath = Application.StartupPath & "\scripts\script.module.urlresolver\lib\urlresolver\servers" & "\" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "tsresolver" Then
            filePath = Application.StartupPath & "\scripts\script.module.urlresolver\lib\urlresolver\hosts\" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "e2ipresolver" Then
            filePath = Application.StartupPath & "\scripts\script.module.urlresolver\lib\IPTVPlayer\libs" & "\urlparser.py"
        End If

        'watch for python editor
        Dim idlepath As String = fentaVofrm.pythonpath & "\Lib\idlelib\idle.pyw"

        Try
            ' This opens the module in IDLE from the Python install that fentaVofrm.pythonpath
            ' points to. Any start failure is reported as one message.
            System.Diagnostics.Process.Start(idlepath, fentaVofrm.QuoteArgument(filePath))
        Catch
            MsgBox("unable to open file")
        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Downloads webfile to localfile with WebClient and reports success or the error message in a
    ''' message box, logging progress to the console.
    ''' </summary>
    Private Sub downloadfile(ByVal webfile As String, ByVal localfile As String)
        ' Create the  instance . 
        Dim MyWebClient As New WebClient
        Console.WriteLine("Downloading File ""{0}"" from ""{1}"" ......." & vbCr & vbCr, localfile, webfile)
        '   Download the Web resource and save it into the current filesystem cfolder. 
        Try

            MyWebClient.DownloadFile(webfile, localfile)
            MsgBox("File updated successfully")
        Catch err As Exception

            MsgBox(err.Message)
        End Try

        Console.WriteLine("Successfully Downloaded file ""{0}"" from ""{1}""", localfile, webfile)
        Console.WriteLine(vbCr & "Downloaded file saved in the following file system folder:" & vbCr & vbTab + Application.StartupPath)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getpattern()
    End Sub

    ''' <summary>
    ''' Each of these launcher buttons reads servers.txt as "name;target" lines and starts the
    ''' target of the last line whose name matches, so a line such as "urlresolver;X" makes
    ''' Process.Start open X. With no matching line the target stays empty and the error from
    ''' Process.Start is shown.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim lista() As String
        lista = IO.File.ReadAllLines(Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers.txt")
        Dim linea As String = ""
        For Each line As String In lista
            If line.StartsWith("urlresolver") Then linea = line.Split(";")(1)

        Next line
        Try
            System.Diagnostics.Process.Start(linea)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim lista() As String
        lista = IO.File.ReadAllLines(Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers.txt")
        Dim linea As String = ""
        For Each line As String In lista
            If line.StartsWith("pelisresolver") Then linea = line.Split(";")(1)

        Next line
        Try
            System.Diagnostics.Process.Start(linea)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the new default server at once, so resolver.txt follows the combo box without waiting
    ''' for the form to close.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/resolver.txt"

        IO.File.WriteAllText(filePath, ComboBox3.Text)

    End Sub

    ''' <summary>
    ''' Opens supservers.py itself in IDLE and reports a failure in Label1 rather than a message
    ''' box.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/supservers.py"

        ''watch for python editor
        Dim idlepath As String = fentaVofrm.pythonpath & "\Lib\idlelib\idle.pyw"

        Try
            System.Diagnostics.Process.Start(idlepath, fentaVofrm.QuoteArgument(filePath))
        Catch
            Label1.Text = "Unable to open supported servers file"
        End Try

    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim lista() As String
        lista = IO.File.ReadAllLines(Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers.txt")
        Dim linea As String = ""
        For Each line As String In lista
            If line.StartsWith("tsresolver") Then linea = line.Split(";")(1)

        Next line
        Try
            System.Diagnostics.Process.Start(linea)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim lista() As String
        lista = IO.File.ReadAllLines(Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers.txt")
        Dim linea As String = ""
        For Each line As String In lista
            If line.StartsWith("e2ipresolver") Then linea = line.Split(";")(1)

        Next line
        Try
            System.Diagnostics.Process.Start(linea)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim lista() As String
        lista = IO.File.ReadAllLines(Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers.txt")
        Dim linea As String = ""
        For Each line As String In lista
            If line.StartsWith("youtube_dl") Then linea = line.Split(";")(1)

        Next line
        Try
            System.Diagnostics.Process.Start(linea)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a new host module from hosts/sample.py and opens it in IDLE. The target path follows
    ''' the same per-family rules as Button7, and the placeholder host name in the template is
    ''' replaced by ComboBox4's text. A missing template stops the handler before anything is
    ''' written.
    ''' </summary>
    Private Sub Button8_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim filePath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/plugins/" & ComboBox2.Text & ".py"

        If ComboBox1.Text = "youtube_dl" Then
            filePath = ddir & "/" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "pelisresolver" Then
            filePath = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/servers" & "/" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "tsresolver" Then
            filePath = Application.StartupPath & "\scripts\script.module.urlresolver" & "/lib/urlresolver\hosts\" & ComboBox2.Text & ".py"
        End If
        If ComboBox1.Text = "e2ipresolver" Then
            filePath = Application.StartupPath & "/scripts/script.module.urlresolver/lib/IPTVPlayer/libs" & "/urlparser.py"
        End If
        '' copiar el sample hosts cambiando el nombre de la classe y el subdominio
        Dim samplepath As String = Application.StartupPath & "/scripts/script.module.urlresolver/lib/urlresolver/hosts/sample.py"
        Dim sampletext As String = ""
        Try
            sampletext = IO.File.ReadAllText(samplepath)

        Catch ex As Exception
            MsgBox("sample.py is not available,update your fentaVo")
            Exit Sub
        End Try

        sampletext = Replace(sampletext, "moshahda", ComboBox4.Text)
        ' This overwrites an existing file without asking. For e2ipresolver the target is the
        ' shared urlparser.py, which is only opened, so the new host is added to it by hand.
        If ComboBox1.Text <> "e2ipresolver" Then IO.File.WriteAllText(filePath, sampletext)
        ''watch for python editor
        Dim idlepath As String = fentaVofrm.pythonpath & "\Lib\idlelib\idle.pyw"

        Try
            System.Diagnostics.Process.Start(idlepath, fentaVofrm.QuoteArgument(filePath))
        Catch
            MsgBox("unable to open file")
        End Try
    End Sub


End Class
