''' <summary>
''' Extracts a chosen zip archive with Ionic.Zip into a scratch folder under the application path,
''' then copies one section's files into that section's addons folder. When the form loads it either
''' takes the archive from archivename or opens the file dialog, and selectarchive guesses the
''' section and the radio-button mode from the file name. Button1 checks the inputs and hands the
''' archive to extractzip1 or extractzip2 depending on RadioButton1. UnZip and UnZip2 share tmpdir
''' and ComboBox1's text as the section, and they report errors in Label3 instead of throwing.
''' </summary>
Public Class zipfrm
    Dim apppath As String = fentaVofrm.appPath
    Dim tmpdir As String = apppath & "\tmp\ezip"
    Public Function getpluginid(ByVal path As String)
        ' Every path segment is tested, and InStr matches the section text followed by "_"
        ' anywhere in a segment. For example, with section "Sport", "C:\dl\Sport_abc_1.zip" yields
        ' "abc": "Sport_" and "_1.zip" are cut away.
        For Each it As String In path.Split("\")
            If InStr(it, ComboBox1.Text & "_") Then
                Dim pre_section = it.Split("_")(0)
                Dim postfix = it.Split("_")(it.Split("_").length - 1)
                Dim id As String = it.Replace(pre_section & "_", "").Replace("_" & postfix, "").Replace(".zip", "")
                Return id
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Deletes files recursively but leaves the empty directory tree behind. A folder that does not
    ''' exist is skipped.
    ''' </summary>
    Public Sub DeleteFilesFromFolder(ByVal Folder As String)
        If IO.Directory.Exists(Folder) Then
            Dim files As String() = IO.Directory.GetFiles(Folder)
            For i As Integer = 0 To files.Length - 1
                IO.File.Delete(files(i))
            Next
            Dim folders As String() = IO.Directory.GetDirectories(Folder)
            For i As Integer = 0 To folders.Length - 1
                DeleteFilesFromFolder(folders(i))
            Next
        End If
    End Sub
    Public Function UnZip(ByVal src As String)
        Try
            ' The plugin id is the file name between "<section>_" and the last "_" piece, or
            ' Nothing when the name does not start with the section.
            Dim pluginid = getpluginid(src)
            ' The lowercased section names both the staging folder and the addons folder.
            Dim section As String = LCase(ComboBox1.Text)
            ' Clears the previous run so stale files are not copied again. Failures to delete are
            ' ignored and the code continues.
            If IO.Directory.Exists(tmpdir) Then
                DeleteFilesFromFolder(tmpdir)
                Try
                    IO.Directory.Delete(tmpdir, True)
                Catch
                End Try
            End If
            Try
                IO.Directory.CreateDirectory(tmpdir & "\extracted_files")
            Catch
            End Try
            ' The shell's folder copy would return before the zip is extracted, so the zip is
            ' extracted here in full before the copies below.
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(src)
                zip.ExtractAll(tmpdir & "\extracted_files", Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            End Using
            Dim sectiondir As String = tmpdir & "\" & section
            If IO.Directory.Exists(sectiondir) Then
                DeleteFilesFromFolder(sectiondir)
            End If
            ' The archive must contain this nested addons path for the section. If it is absent,
            ' CopyDirectory throws, and the catch below shows the message and returns Nothing.
            Dim sourceDir As String = apppath & "\tmp\ezip\extracted_files\usr\lib\enigma2\python\Plugins\Extensions\TeldeVik\addons\" & section
            Dim targetDir As String = tmpdir & "\" & section & "\"
            IO.Directory.CreateDirectory(targetDir)
            ' Copies in two steps, first into the tmpdir section folder and then into addons,
            ' overwriting existing files each time.
            My.Computer.FileSystem.CopyDirectory(sourceDir, targetDir, True)
            My.Computer.FileSystem.CopyDirectory(targetDir, apppath & "\addons\" & section, True)
            Label3.Text = "Archive extracted successfully"
            ' Reloads the main form's lists before selecting, so that the new section and plugin
            ' can be found as items.
            fentaVofrm.getaddons()
            fentaVofrm.sectionscmb.SelectedItem = section
            fentaVofrm.addonslst.SelectedItem = pluginid
            ' Returns the scratch folder, not the addons destination.
            Return tmpdir
        Catch ex As Exception
            Label3.Text = ex.Message
            Return Nothing
        End Try
    End Function
    Public Function UnZip2(ByVal src As String)
        Try
            Dim section As String = LCase(ComboBox1.Text)
            If IO.Directory.Exists(tmpdir) Then
                DeleteFilesFromFolder(tmpdir)
                Try
                    IO.Directory.Delete(tmpdir, True)
                Catch
                End Try
            End If
            Try
                IO.Directory.CreateDirectory(tmpdir & "\extracted_files")
            Catch
            End Try
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(src)
                zip.ExtractAll(tmpdir & "\extracted_files", Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            End Using
            Dim sectiondir As String = tmpdir & "\" & section
            If IO.Directory.Exists(sectiondir) Then
                DeleteFilesFromFolder(sectiondir)
            End If
            ' Unlike UnZip, this copies the whole extracted tree. An entry "foo\bar.py" ends up at
            ' addons\<section>\foo\bar.py.
            Dim sourceDir As String = apppath & "\tmp\ezip\extracted_files\"
            Dim targetDir As String = tmpdir & "\" & section & "\"
            IO.Directory.CreateDirectory(targetDir)
            My.Computer.FileSystem.CopyDirectory(sourceDir, targetDir, True)
            My.Computer.FileSystem.CopyDirectory(targetDir, apppath & "\addons\" & section, True)
            Label3.Text = "Archive extracted successfully"
            Return tmpdir
        Catch ex As Exception
            Label3.Text = ex.Message
            Return Nothing
        End Try
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' EndsWith is case-sensitive, so a name ending in ".ZIP" is rejected.
        If Trim(TextBox1.Text) = "" Or Not Trim(TextBox1.Text).EndsWith(".zip") Then
            Label3.Text = "Invalid archive name,empty or not zip file"
            Exit Sub
        End If
        If ComboBox1.SelectedItem Is Nothing Then
            Label2.Text = "No selected section"
            ComboBox1.Focus()
            Exit Sub
        End If
        Dim archive As String = TextBox1.Text
        Dim extracted As Object
        Label2.Text = "please wait"
        ' Lets "please wait" paint before the extraction blocks the UI thread.
        Application.DoEvents()
        If RadioButton1.Checked = True Then
            extracted = extractzip1(archive)
        Else
            extracted = extractzip2(archive)
        End If
        ' A non-Nothing result means success, and the result is shown as the destination.
        If extracted IsNot Nothing Then
            Label2.Text = "Archive extracted successfully to " & extracted
        Else
            Label2.Text = "Failed to extract archive "
        End If
    End Sub
    Private Sub selectarchive()
        Label2.Text = ""
        If filedlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = filedlg.FileName
            Dim fname As String = IO.Path.GetFileName(TextBox1.Text)
            ' Names starting with "plugin." select the second mode with the "Arabic" section. All
            ' other names select the first mode.
            If fname.StartsWith("plugin.") Then
                RadioButton2.Checked = True
                ComboBox1.SelectedItem = "Arabic"
            Else
                Try
                    ' The text before the first "_" is the section, e.g. "Sport_x_1.zip" gives
                    ' "Sport".
                    ComboBox1.Text = fname.Split("_")(0)
                Catch ex As Exception
                    ComboBox1.Text = "Arabic"
                End Try
                RadioButton1.Checked = True
            End If
            Label2.Text = "Press extract "
            TextBox1.Focus()
        Else
            Label2.Text = "No archive selected "
        End If
    End Sub

    Private Sub zipfrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form on close, so each use needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub zipfrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the form first, so it is already visible behind the file dialog.
        Me.Show()
        If archivename = "" Then
            selectarchive()
        Else
            TextBox1.Text = archivename
            ' This reuses the section-from-name rule from selectarchive, e.g.
            ' "D:\dl\Sport_abc_1.zip" gives "Sport". The radio buttons are left as they are.
            If InStr(archivename, "_") > 0 Then
                Dim fname As String = IO.Path.GetFileName(archivename)
                Dim section As String = fname.Split("_")(0)
                ComboBox1.Text = section
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        selectarchive()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

End Class
