' Manages packages on an FTP server through one WinSCP session that every handler shares, after
' connect opens it from the three connection text boxes. Local packages are .zip files, some with
' a matching .txt note, listed from the application's packages folder. An upload sends the real
' zip and its note into the chosen section folder, then sends a small stub zip with the same name
' into the new or updated folder and, if ticked, the top folder. The four server list boxes are
' refilled by listing remote folders; selecting a local package highlights the entry with the same
' name prefix in each list. Deletes remove a zip and its note together, then relist the folder.
Imports WinSCP
Imports System.IO
''' <summary>
''' File manager for the FTP server. One WinSCP session is shared by every handler. Packages live
''' under /TeldeVik/&lt;section&gt;, with stub copies in /TeldeVik/new, updated and top.
''' </summary>
Public Class Form7
    ''' <summary>
    ''' Reused by connect, which overwrites host, user and password on each call, so the values
    ''' always come from the text boxes at connect time.
    ''' </summary>
    Dim mySessionOptions As New WinSCP.SessionOptions
    ''' <summary>
    ''' Every transfer, listing and delete in this form goes through this one session, so connect
    ''' must succeed before any of them can work; otherwise their calls throw and the error ends up
    ''' in Label2.
    ''' </summary>
    Dim mySession As New WinSCP.Session
    Dim tmpdir As String = fentaVofrm.appPath + "\tmp\ezip"


    ''' <summary>
    ''' Uploads every selected local package to the chosen section, then sends stub copies to the
    ''' new or updated folder (by RadioButton1) and to the top folder (by CheckBox1). Each item is
    ''' handled fully before the next, and the status label shows the last outcome. The four server
    ''' lists are refilled only after the whole loop ends.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim counter As Integer = 0
        ' The stub is rewritten with the text version=1.0 on each click, so every copy in new,
        ' updated and top is this small file under the package's name, not the real archive.
        Dim tmpzip As Object = fentaVofrm.appPath + "\packages\tmp.zip"
        File.WriteAllText(tmpzip, "version=1.0")
        For Each item As Object In addonslst.SelectedItems
            Dim source As String = fentaVofrm.appPath + "\packages\" + item
            Dim destination As String = "/TeldeVik/" + sectionscmb.SelectedItem + "/" + item
            counter = counter + 1
            Label2.Text = "Uploading file " + CStr(counter) + " wait...."
            ' Lets the label repaint during the blocking upload loop.
            Application.DoEvents()
            Dim uploaded As Boolean = uploadfile(source, destination)
            ' Replace changes every .zip in the path, not only the extension; for example
            ' \packages\foo_1.2.zip gives \packages\foo_1.2.txt as the note to send with it.
            Dim sourcetxt As String = Replace(source, ".zip", ".txt")
            Dim destinationtxt As String = Replace(destination, ".zip", ".txt")
            If File.Exists(sourcetxt) Then
                uploadfile(sourcetxt, destinationtxt)
            End If
            ' The status reports the zip upload and the stub copies; a failed note upload is not
            ' shown.
            If uploaded Then
                Label2.Text = "file " + CStr(counter) + " uploaded successfully"
            Else
                Label2.Text = "file " + CStr(counter) + " upload failed"
            End If
            If RadioButton1.Checked Then
                destination = "/TeldeVik/new/" + item
                ' A failed stub upload overwrites the success message from the main upload, so the
                ' label shows the failure even when the real zip arrived.
                If Not uploadfile(tmpzip, destination) Then Label2.Text = "file " + CStr(counter) + " upload failed"
                If File.Exists(sourcetxt) Then
                    Dim newtxt As String = Replace(destination, ".zip", ".txt")
                    uploadfile(sourcetxt, newtxt)
                End If
            Else
                destination = "/TeldeVik/updated/" + item
                If Not uploadfile(tmpzip, destination) Then Label2.Text = "file " + CStr(counter) + " upload failed"
                If File.Exists(sourcetxt) Then
                    Dim updatedtxt As String = Replace(destination, ".zip", ".txt")
                    uploadfile(sourcetxt, updatedtxt)
                End If
            End If
            If CheckBox1.Checked Then
                destination = "/TeldeVik/top/" + item
                If Not uploadfile(tmpzip, destination) Then Label2.Text = "file " + CStr(counter) + " upload failed"
                If File.Exists(sourcetxt) Then
                    Dim toptxt As String = Replace(destination, ".zip", ".txt")
                    uploadfile(sourcetxt, toptxt)
                End If
            End If
        Next
        ' The section path ends in a slash here but updated and top do not; both forms are passed
        ' straight to ListDirectory.
        listfiles2("/TeldeVik/" + sectionscmb.SelectedItem + "/", serverlst)
        listfiles2("/TeldeVik/new/", ListBox1)
        listfiles2("/TeldeVik/updated", ListBox2)
        listfiles2("/TeldeVik/top", ListBox3)
    End Sub
    Private Shared _lastFileName As String
    ''' <summary>
    ''' Progress handler with the FileTransferProgress event signature. The console line is
    ''' rewritten in place with a carriage return, and a new line is started only when the file name
    ''' changes. Because the method is Shared, it reaches the label through the Form7 default
    ''' instance rather than Me.
    ''' </summary>
    Private Shared Sub SessionFileTransferProgress( _
        ByVal sender As Object, ByVal e As FileTransferProgressEventArgs)
        '    ' Print transfer progress
        If (_lastFileName IsNot Nothing) AndAlso (_lastFileName <> e.FileName) Then
            Console.WriteLine()
        End If
        Console.Write(vbCr & "{0} ({1:P0})", e.FileName, e.FileProgress)
        ' FormatPercent with two decimals turns a progress of 0.5 into 50.00%.
        Form7.Label9.Text = FormatPercent(e.FileProgress, 2)
        _lastFileName = e.FileName


    End Sub

    ''' <summary>
    ''' Connection fields, the password encrypted, are saved to settings before the session is
    ''' closed. Errors from Close go to Label2.
    ''' </summary>
    Private Sub Form7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Form7_Load reads these same three settings back and passes the password through
        ' unprotectpassword, so the save and load must use a matching pair of calls.
        My.Settings.serverip = TextBox1.Text
        My.Settings.serverhost = TextBox2.Text
        My.Settings.serverpassword = protectpassword(TextBox3.Text)
        Try
            'Disconnect, clean up 
            mySession.Close()

        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Selects in the given box each entry that contains the selected local package's name up to
    ''' its last underscore. Every match is assigned in turn, so the last match in list order stays
    ''' selected. Any error is swallowed, leaving the box as it was.
    ''' </summary>
    Private Sub selectfile(box As System.Windows.Forms.ListBox)
        Try
            For Each item As Object In box.Items

                Dim entry As String = item
                If Not addonslst.SelectedItem Is Nothing Then
                    ' Example: for foo_bar_1.2.zip the last part after splitting on underscores is
                    ' 1.2.zip, which is removed to give the prefix foo_bar_. That prefix matches
                    ' foo_bar_1.3.zip and foo_bar_1.2.txt alike.
                    Dim parts As String() = addonslst.SelectedItem.ToString.Split("_")
                    Dim version As String = parts(parts.Length - 1)
                    Dim prefix As String = addonslst.SelectedItem.ToString.Replace(version, "")
                    If InStr(entry, prefix) Then
                        box.SelectedItem = entry
                    End If
                End If

            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Refills a box with the file names of one remote folder, then highlights the entry that
    ''' matches the local selection, using the same prefix rule as selectfile.
    ''' </summary>
    Private Sub listfiles2(src As String, box As System.Windows.Forms.ListBox)
        ' Clearing first means that a failed listing leaves the box empty, with the error text in
        ' Label2.
        box.Items.Clear()
        Try
            ' Listing of directory
            Dim directory As WinSCP.RemoteDirectoryInfo = _
                mySession.ListDirectory(src)

            ' Enumerate files and directories
            For Each fileInfo As WinSCP.RemoteFileInfo In directory.Files
                box.Items.Add(fileInfo.Name)

            Next
            For Each item As Object In box.Items
                Dim entry As String = item
                'compose string to inday in order to find and select last version of the file
                If Not addonslst.SelectedItem Is Nothing Then
                    Dim parts As String() = addonslst.SelectedItem.ToString.Split("_")
                    Dim version As String = parts(parts.Length - 1)
                    Dim prefix As String = addonslst.SelectedItem.ToString.Replace(version, "")
                    If InStr(entry, prefix) Then
                        box.SelectedItem = entry
                    End If
                End If

            Next

            Label2.Text = "files listing finished"
        Catch ex As Exception
            Label2.Text = ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' Parameters and result are untyped, so callers receive a boxed Boolean: True when the
    ''' transfer's Check passes, False after showing the error in a message box and in Label2.
    ''' </summary>
    Private Function downloadfile(src, dst)
        Try
            Dim transferOptions As New WinSCP.TransferOptions
            transferOptions.TransferMode = WinSCP.TransferMode.Binary
            Dim transferResult As WinSCP.TransferOperationResult
            ' The False argument keeps the remote file after the copy, and binary mode keeps the
            ' archive bytes unchanged.
            transferResult = mySession.GetFiles(src, dst, False, transferOptions)
            transferResult.Check()
        Catch ex As Exception
            MsgBox(ex.Message)
            Label2.Text = ex.Message
            Return False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Uses default transfer options. Any failure, including one raised by Check, returns False
    ''' without a message, so each caller sets its own status text.
    ''' </summary>
    Private Function uploadfile(src, dst)
        Try
            Dim transferResult As WinSCP.TransferOperationResult
            transferResult = mySession.PutFiles(src, dst)
            transferResult.Check()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Publishes the selected addon to the repository path stored in settings: first addons.xml,
    ''' then its .md5, then everything in the local addon folder.
    ''' </summary>
    Private Sub uploadrepo()

        Dim appPath As String = fentaVofrm.appPath
        Label2.Text = "Please wait.."
        Dim addon As String = fentaVofrm.addonslst.SelectedItem
        Dim serverpath As String
        Dim addonpath As Object = appPath + "\repo\repo\" + addon
        Dim addonxml As Object = appPath + "\repo\repo\addons.xml"
        Dim addonmd5 As Object = appPath + "\repo\repo\addons.xml.md5"
        ' The stored root is joined straight onto file names, so it must end with a slash for
        ' addons.xml to land inside it.
        Dim reporoot As String = My.Settings.serverrepopath

        '       repo1/addon/*

        serverpath = reporoot + fentaVofrm.addonslst.SelectedItem + "/"

        Try
            Dim transferResult As WinSCP.TransferOperationResult
            'uploads addons.xml
            transferResult = mySession.PutFiles(addonxml, reporoot + "addons.xml")
            ' Check throws on the first failed transfer, so later files are not sent and the
            ' earlier ones stay on the server.
            transferResult.Check()
            'uploads addons.xml.md5
            transferResult = mySession.PutFiles(addonmd5, reporoot + "addons.xml.md5")
            transferResult.Check()
            'uploads addonzip and icon 
            transferResult = mySession.PutFiles(addonpath + "\*", serverpath)
            transferResult.Check()

            Label2.Text = "Server repo updated successfully"
        Catch ex As Exception
            Label2.Text = ex.Message

        End Try


    End Sub
    ''' <summary>
    ''' Fills the connection fields from settings, copies the section from the main form, then
    ''' connects and selects the local entry that contains the main form's selected addon. The Catch
    ''' hides any failure in that selection step.
    ''' </summary>
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'update filebox location
        Label6.Text = Form2.ListBox2.SelectedItem
        TextBox1.Text = My.Settings.serverip
        TextBox2.Text = My.Settings.serverhost
        TextBox3.Text = unprotectpassword(My.Settings.serverpassword)
        sectionscmb.Text = fentaVofrm.sectionscmb.SelectedItem
        serverlst.Items.Clear()

        ' Showing the form before connect makes it appear while the blocking connect and first
        ' listing run.
        Me.Show()
        Label2.Text = "please wait..."
        connect()
        'get addon name which are in Taddonslist and search for the same version in serverlist 
        Try
            Dim addon As String = fentaVofrm.addonslst.SelectedItem
            For Each item As Object In addonslst.Items
                Dim entry As String = item
                If InStr(entry, addon) > 0 Then
                    addonslst.SelectedItem = entry
                End If

            Next
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Lists the current section folder into serverlst. When update is False it selects an entry
    ''' containing the main form's section name; when True it selects one containing the addon and
    ''' version picked on Form2. In both cases the last match wins.
    ''' </summary>
    Private Sub listfiles(Optional ByVal update As Boolean = False)

        Dim appPath As String = System.Windows.Forms.Application.StartupPath
        ' Takes only the drive letter and colon, for example C: from C:\Apps\Tool, so the version
        ' file path is built on the same drive as the executable.
        Dim drivepath As String = appPath.Substring(0, 2)
        Dim spath As String = drivepath + "\TeldeVikTools\Kodi\TeldeVik\version"
        ' ReadAllText is outside the Try, so a missing version file throws to the caller.
        Dim version As String = File.ReadAllText(spath)
        Label2.Text = "Please wait.."
        serverlst.Items.Clear()

        Dim tsadddon As String = Form2.ListBox1.SelectedItem
        Dim fileversion As String = "/TeldeVik/" + sectionscmb.Text
        ' Example: addon myaddon and version 1.0 on Form2 give myaddon_1.0 as the text to look
        ' for.
        Dim ressource As String = tsadddon + "_" + Form2.ListBox2.SelectedItem
        Try
            ' Listing of directory
            Dim directory As WinSCP.RemoteDirectoryInfo = _
                mySession.ListDirectory(fileversion)

            ' Enumerate files and directories
            For Each fileInfo As WinSCP.RemoteFileInfo In directory.Files
                serverlst.Items.Add(fileInfo.Name)

            Next
            If update = False Then
                For Each item As Object In serverlst.Items
                    Dim entry As String = item
                    'compose string to inday in order to find and select last version of the file
                    If InStr(entry, fentaVofrm.sectionscmb.SelectedItem) Then
                        serverlst.SelectedItem = entry
                    End If

                Next
            Else
                For Each item As Object In serverlst.Items
                    Dim entry As String = item
                    'compose string to inday in order to find and select last version of the file

                    If InStr(entry, ressource) Then
                        serverlst.SelectedItem = entry
                    End If

                Next
            End If


            Label2.Text = "files listing finished"
        Catch ex As Exception
            Label2.Text = ex.Message

        End Try
    End Sub


    ''' <summary>
    ''' Adds to serverlst the files in the new or updated folder (chosen by RadioButton1) whose
    ''' names contain the Form2 addon_version text. serverlst is not cleared first, so these names
    ''' are appended after whatever it already holds.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        Dim appPath As String = System.Windows.Forms.Application.StartupPath
        Dim drivepath As String = appPath.Substring(0, 2)
        Dim spath As String = drivepath + "\TeldeVikTools\Kodi\TeldeVik\version"
        Dim version As String = File.ReadAllText(spath)
        Label2.Text = "Please wait.."
        Dim tsadddon As String = Form2.ListBox1.SelectedItem
        Dim fileversion As String = ""
        If RadioButton1.Checked Then
            fileversion = "/TeldeVik/new"
        Else
            fileversion = "/TeldeVik/updated"
        End If
        Dim serveres As String = tsadddon + "_" + Form2.ListBox2.SelectedItem
        Try
            ' Listing of directory
            Dim directory As WinSCP.RemoteDirectoryInfo = mySession.ListDirectory(fileversion)
            ' Enumerate files and directories
            For Each fileInfo As WinSCP.RemoteFileInfo In directory.Files
                If InStr(fileInfo.Name, serveres) Then
                    serverlst.Items.Add(fileInfo.Name)
                End If
            Next
        Catch ex As Exception
            Label2.Text = ex.Message

        End Try


    End Sub
    ''' <summary>
    ''' Removes a remote zip and, if present, its .txt note. There is no Try here, so exceptions
    ''' from the session reach the calling click handler. The status reflects only the zip removal.
    ''' </summary>
    Private Sub removefile(dst)
        ' Delete file
        Dim removalResult As WinSCP.OperationResultBase = mySession.RemoveFiles(dst)
        ' Start 1 and count -1 replace every .zip in the path, compared case-sensitively, so a
        ' name ending in .ZIP gets no note path.
        Dim sourcetxt As String = Replace(dst, ".zip", ".txt", 1, -1, CompareMethod.Binary)
        If mySession.FileExists(sourcetxt) Then
            mySession.RemoveFiles(sourcetxt)
        End If
        If removalResult.IsSuccess Then
            Label2.Text = "File deleted,listing file pelase wait"

        Else
            Label2.Text = "Failed to delete file"
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected file from the current section folder and relists it. The path is built
    ''' before the null check, but it is used only after both selections are confirmed.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Dim dst As String = "/TeldeVik/" + sectionscmb.SelectedItem + "/" + serverlst.SelectedItem
        If (sectionscmb.SelectedItem Is Nothing) Or (serverlst.SelectedItem Is Nothing) Then
            Label2.Text = "No selected section or addon"
            Exit Sub
        End If
        removefile(dst)
        listfiles2("/TeldeVik/" + sectionscmb.SelectedItem, serverlst)
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        listfiles2("/TeldeVik/" + sectionscmb.SelectedItem + "/", serverlst)

        listfiles2("/TeldeVik/new/", ListBox1)
        listfiles2("/TeldeVik/updated", ListBox2)
        listfiles2("/TeldeVik/top", ListBox3)

    End Sub


    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged


    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Downloads the selected server file into the local packages folder and opens zipfrm on it. It
    ''' then reloads the local list and selects the same name there.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim src As String = "/TeldeVik/" + sectionscmb.SelectedItem + "/" + serverlst.SelectedItem
        If (sectionscmb.SelectedItem Is Nothing) Or (serverlst.SelectedItem Is Nothing) Then
            Label2.Text = "No file selected"
            Exit Sub
        End If
        Dim dst As String = fentaVofrm.appPath + "\packages\" + serverlst.SelectedItem
        Label2.Text = "Downloading file....."
        Application.DoEvents()
        ' On failure downloadfile has already reported the error, so nothing is unzipped.
        If Not downloadfile(src, dst) Then Exit Sub
        Label2.Text = "download complete ,unzipping file....."
        Application.DoEvents()
        ' archivename is set only while zipfrm is open and is cleared right after the modal dialog
        ' closes.
        archivename = fentaVofrm.appPath + "\packages\" + serverlst.SelectedItem
        zipfrm.ShowDialog()
        archivename = ""
        Label2.Text = ""
        ' Reloading the list makes the new download appear before it is selected by name.
        getaddons()
        addonslst.SelectedItem = serverlst.SelectedItem
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim weblink As String = "http://teldevik-updates.example/TeldeVik/teldevik.php?xml=UPDATE"
        fentaVofrm.ShellExecute(weblink)


    End Sub
    ''' <summary>
    ''' Fills addonslst with the .zip and .txt file names in the local packages folder, but only
    ''' once a section is chosen. The list is cleared even when the method exits early.
    ''' </summary>
    Private Sub getaddons()

        addonslst.Items.Clear()
        Dim addon As String = ""
        If sectionscmb.SelectedItem Is Nothing Then
            Label2.Text = "please select section"
            Exit Sub
        End If


        Dim packagesdir As String = fentaVofrm.appPath + "\packages\"
        Try
            For Each filepath As String In System.IO.Directory.GetFiles(packagesdir)
                addon = System.IO.Path.GetFileName(filepath)

                ' Any other file type is skipped, so notes appear next to their zips in the list.
                If (addon.EndsWith(".zip") = False) And (addon.EndsWith(".txt") = False) Then
                    Continue For
                End If

                addonslst.Items.Add(addon)

            Next
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
        addonslst.Focus()
        addonslst.Select()
    End Sub

    ''' <summary>
    ''' A change of section reloads the local list and updates Label11. Setting sectionscmb.Text in
    ''' code can also reach here when the index changes.
    ''' </summary>
    Private Sub sectionscmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sectionscmb.SelectedIndexChanged
        getaddons()

        Label11.Text = sectionscmb.SelectedItem
    End Sub

    ''' <summary>
    ''' Picks a package with the file dialog, then uploads teldevik_updates.txt from the same local
    ''' folder, followed by the package. The update note goes first, so a missing note makes Check
    ''' throw and the package is never sent.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        'copy python files to server for update
        Dim package As String = ""
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            package = fd.FileName
        Else
            Exit Sub
        End If

        sectionscmb.Text = "software_official"
        Dim appPath As String = System.Windows.Forms.Application.StartupPath
        Dim drivepath As String = appPath.Substring(0, 2)
        Label2.Text = "Please wait.."

        ' Blocks the UI thread for one second before the uploads start.
        Threading.Thread.Sleep(1000)
        Dim filename As String = System.IO.Path.GetFileName(package)
        Dim directory As String = System.IO.Path.GetDirectoryName(package)
        Dim sourceupdatetxt As String = directory + "\teldevik_updates.txt"
        Dim serverfilesrc As String = "/TeldeVik/software_official/" + filename
        Dim serverfileupdate As String = "/TeldeVik/softupdates/" + "teldevik_updates.txt"
        Try
            Dim transferResult As WinSCP.TransferOperationResult
            'upload txt file
            transferResult = mySession.PutFiles(sourceupdatetxt, serverfileupdate)
            transferResult.Check()
            'upload file 
            transferResult = mySession.PutFiles(package, serverfilesrc)
            transferResult.Check()
            'update list
            listfiles()
            Label2.Text = "TeldeVik updated successfully"
        Catch ex As Exception
            Label2.Text = ex.Message

        End Try
    End Sub

    ''' <summary>
    ''' Reconnects and refills the three stub lists; connect itself refills serverlst.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        connect()

        listfiles2("/TeldeVik/new/", ListBox1)
        listfiles2("/TeldeVik/updated", ListBox2)
        listfiles2("/TeldeVik/top", ListBox3)

    End Sub
    ''' <summary>
    ''' Options are rebuilt from the three text boxes on each call, using plain FTP; an open session
    ''' is closed first. A failure turns the status red and leaves the message in Label2.
    ''' </summary>
    Private Sub connect()
        ' Setup session options
        With mySessionOptions
            .Protocol = WinSCP.Protocol.Ftp
            .HostName = TextBox1.Text
            .UserName = TextBox2.Text
            .Password = TextBox3.Text
        End With

        ' On a failed Open, connectlbl shows disconnected even if a session was open before,
        ' because it has just been closed.
        Try
            ' Connect
            If mySession.Opened Then mySession.Close()
            mySession.Open(mySessionOptions)
            Label2.Text = "connect is successful"
            connectlbl.ForeColor = Color.Green
            connectlbl.Text = "connected"

            ' With no section selected, this lists "/TeldeVik/".
            listfiles2("/TeldeVik/" + sectionscmb.SelectedItem, serverlst)

        Catch ex As Exception
            Label2.Text = ex.Message
            connectlbl.ForeColor = Color.Red
            connectlbl.Text = "disconnected"

        End Try

    End Sub

    ''' <summary>
    ''' Closes the shared session; any later transfer or listing fails until connect runs again.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' A failed Close leaves the status showing whether the session is still open.
        Try
            'close connection
            mySession.Close()
            connectlbl.ForeColor = Color.Red
            connectlbl.Text = "disconnected"

        Catch ex As Exception
            Label2.Text = ex.Message
            connectlbl.ForeColor = If(mySession.Opened, Color.Green, Color.Red)
            connectlbl.Text = If(mySession.Opened, "connected", "disconnected")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected file from the current section folder, relists it, then removes the same
    ''' name from top, updated and new, skipping the folder whose name equals the section. The
    ''' cleanup runs only when a file was selected, so selectedfile stays Nothing otherwise.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs)
        Dim appPath As String = System.Windows.Forms.Application.StartupPath
        Dim drivepath As String = appPath.Substring(0, 2)
        Dim spath As String = drivepath + "\TeldeVikTools\Kodi\TeldeVik\version"
        Dim version As String = File.ReadAllText(spath)
        Label2.Text = "Please wait.."
        Dim tsadddon As String = Form2.ListBox1.SelectedItem
        Dim fileversion As String = "/TeldeVik/" + sectionscmb.Text
        Dim selectedfile As String = Nothing
        Dim serverfilerm As String

        ' Delete file
        Try
            'removal
            If Not serverlst.SelectedItem = Nothing Then
                selectedfile = serverlst.SelectedItem
                Label10.Text = "Deleting from " + tsadddon + " Please wait.."
                Application.DoEvents()
                serverfilerm = fileversion + "/" + serverlst.SelectedItem
                Dim removalResult As WinSCP.OperationResultBase = mySession.RemoveFiles(serverfilerm)

                If removalResult.IsSuccess Then
                    Label2.Text = "File deleted,listing file pelase wait"
                    Label10.Text = "Listing files from " + tsadddon + " Please wait.."
                    Application.DoEvents()
                    listfiles()

                Else
                    Label2.Text = "Failed to delete file"
                End If
            Else
                Label2.Text = "No selected file to delete"
            End If
            ' This runs right after the success or failure message, so Label2 is blanked and only
            ' Label10 shows progress.
            Label2.Text = " "
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
        'remove old versions
        'top
        'remove old version in top
        If sectionscmb.Text <> "top" And selectedfile Is Nothing = False Then
            Dim serverfile1 As String = "/TeldeVik/top/" + selectedfile
            If mySession.FileExists(serverfile1) Then
                Label10.Text = "File present in top,deleting top Please wait.."
                Application.DoEvents()
                Try
                    Dim removalResult As WinSCP.OperationResultBase = mySession.RemoveFiles(serverfile1)
                    If removalResult.IsSuccess Then
                        Label2.Text = "File deleted from top"
                    Else
                        Label2.Text = "Failed to delete file from top"
                    End If

                    Label2.Text = " "

                Catch ex As Exception
                    Label2.Text = ex.Message
                End Try
            End If
        End If
        'updated
        'remove old version in updated
        If sectionscmb.Text <> "updated" And selectedfile Is Nothing = False Then
            Dim serverfile2 As String = "/TeldeVik/updated/" + selectedfile
            If mySession.FileExists(serverfile2) Then
                Label10.Text = "File present in update,deleting updated Please wait.."
                Application.DoEvents()
                Try
                    Dim removalResult As WinSCP.OperationResultBase = mySession.RemoveFiles(serverfile2)
                    If removalResult.IsSuccess Then
                        Label2.Text = "File deleted from updated"
                    Else
                        Label2.Text = "Failed to delete file from updated"
                    End If

                    Label2.Text = " "

                Catch ex As Exception
                    Label2.Text = ex.Message
                End Try
            End If
        End If
        'new
        'remove old version in new
        If sectionscmb.Text <> "new" And selectedfile Is Nothing = False Then
            Dim serverfile3 As String = "/TeldeVik/new/" + selectedfile
            If mySession.FileExists(serverfile3) Then
                Label10.Text = "File present in new,deleting  Please wait.."
                Application.DoEvents()
                Try
                    Dim removalResult As WinSCP.OperationResultBase = mySession.RemoveFiles(serverfile3)
                    If removalResult.IsSuccess Then
                        Label2.Text = "File deleted from new"
                    Else
                        Label2.Text = "Failed to delete file from new"
                    End If

                    Label2.Text = " "

                Catch ex As Exception
                    Label2.Text = ex.Message

                End Try
            End If
        End If

        Label10.Text = "Finished cleaning old versions"
    End Sub

    ''' <summary>
    ''' Highlights the matching package in all four server lists whenever the local selection
    ''' changes.
    ''' </summary>
    Private Sub addonslst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles addonslst.SelectedIndexChanged
        selectfile(serverlst)
        selectfile(ListBox1)
        selectfile(ListBox2)
        selectfile(ListBox3)

    End Sub

    Private Sub serverlst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles serverlst.SelectedIndexChanged

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Deletes the selected stub, and its note, from the new folder and relists that folder.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim dst As String = "/TeldeVik/new/" + ListBox1.SelectedItem
        'check if no selected item exit
        If ListBox1.SelectedItem Is Nothing Then
            Label2.Text = "No selected section or addon"
            Exit Sub
        End If
        removefile(dst)
        listfiles2("/TeldeVik/new", ListBox1)
    End Sub

    ''' <summary>
    ''' Same delete and relist for the updated folder, using ListBox2.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Dim dst As String = "/TeldeVik/updated/" + ListBox2.SelectedItem
        'check if no selected item exit
        If ListBox2.SelectedItem Is Nothing Then
            Label2.Text = "No selected section or addon"
            Exit Sub
        End If
        removefile(dst)
        listfiles2("/TeldeVik/updated", ListBox2)
    End Sub

    ''' <summary>
    ''' Same delete and relist for the top folder, using ListBox3.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim dst As String = "/TeldeVik/top/" + ListBox3.SelectedItem
        'check if no selected item exit
        If ListBox3.SelectedItem Is Nothing Then
            Label2.Text = "No selected addon"
            Exit Sub
        End If
        removefile(dst)
        listfiles2("/TeldeVik/top", ListBox3)
    End Sub

    ''' <summary>
    ''' Runs uploadrepo for the addon selected on the main form.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs)
        uploadrepo()

    End Sub

    ''' <summary>
    ''' Rereads the local packages folder on request.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        getaddons()

    End Sub

    ''' <summary>
    ''' Opens zipfrm on the selected local package; archivename is left set after the dialog closes.
    ''' </summary>
    Private Sub Button6_Click_2(sender As Object, e As EventArgs) Handles Button6.Click
        archivename = fentaVofrm.appPath + "\packages\" + addonslst.SelectedItem
        zipfrm.ShowDialog()


    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim winscppath As String = Application.StartupPath + "/WinSCP.exe"
        Dim user As String = TextBox2.Text
        Dim pass As String = TextBox3.Text
        Dim host As String = TextBox1.Text
        Dim commandname As String
        If host Is Nothing Then
            Label2.Text = "Host is not available,please select from list"
        Else
            commandname = "ftp://" + user + ":" + pass + "@" + host
            Process.Start(winscppath, commandname)
        End If
    End Sub
End Class
