' Manages add-on folders under the application's startup directory: it installs them from zip
' archives, copies and deletes directory trees, and rewrites each add-on's params file.
' extractzip1 and extractzip2 read archives with Ionic.Zip and skip any entry that IsInsideFolder
' finds would resolve outside the extraction root. After extracting, both refresh the add-on lists
' on fentaVofrm. extractzip1 stages the archive in tmp\ezip\extracted_files, clears the old add-on
' with removedir and copies the staged subtree in with CopyDirectory. The two params writers merge
' addon.xml attributes, caller arguments and any existing params file into a fixed key==value
' layout, and both read fentaVofrm.sectionscmb, so a section must be selected before they run.
Imports System.Xml
Imports System.IO


Module Module2
    Public archivename As String =""
   
   
    
    ''' <summary>
    ''' Deletes every file in the tree but leaves the directories themselves in place; removedir
    ''' deletes the emptied folders afterwards. The first exception stops the walk, and its message
    ''' replaces the label text.
    ''' </summary>
    Sub DeleteFilesFromFolder(ByVal Folder As String)
        Try
            If System.IO.Directory.Exists(Folder) Then
                For Each _file As String In System.IO.Directory.GetFiles(Folder)
                    System.IO.File.Delete(_file)
                Next

                For Each _folder As String In System.IO.Directory.GetDirectories(Folder)
                    DeleteFilesFromFolder(_folder)
                Next
                ' Runs once per folder level, including each recursive call, so the label reads
                ' "Addon removed" whenever the top-level call finishes without an exception.
                Form4.Label2.Text="Addon removed"
            End If
        Catch ex As Exception
        Form4.Label2.Text=ex.Message
        End Try
    End Sub
    
    ''' <summary>
    ''' Nothing happens when the path is missing. Any failure from the final recursive
    ''' Directory.Delete is swallowed, so callers cannot tell whether the folder is gone.
    ''' </summary>
    Sub removedir(ByVal path As String)
        If (System.IO.Directory.Exists(path)) Then
            DeleteFilesFromFolder(path)
            Try
                System.IO.Directory.Delete(path, True)
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirrors SourcePath into DestPath recursively. When Overwrite is False, files already present
    ''' at the destination are kept rather than replaced. Any exception ends the copy silently,
    ''' which can leave it partly done.
    ''' </summary>
    Sub CopyDirectory(ByVal SourcePath As String, ByVal DestPath As String, Optional ByVal Overwrite As Boolean = False)
        Try
            Dim SourceDir As IO.DirectoryInfo = New IO.DirectoryInfo(SourcePath)
            Dim DestDir As IO.DirectoryInfo = New IO.DirectoryInfo(DestPath)

            If SourceDir.Exists Then

                If Not DestDir.Exists Then
                    DestDir.Create()
                Else
                    DestDir.Create()
                End If

                ' copy all the files
                For Each srcfile In SourceDir.GetFiles
                    If Overwrite Then
                        srcfile.CopyTo(IO.Path.Combine(DestDir.FullName, srcfile.Name), True)
                    Else
                        If Not IO.File.Exists(IO.Path.Combine(DestDir.FullName, srcfile.Name)) Then
                            srcfile.CopyTo(IO.Path.Combine(DestDir.FullName, srcfile.Name), False)
                        End If
                    End If
                Next

                ' copy all the sub-directories using recursion
                For Each SubDir In SourceDir.GetDirectories
                    ' Passes Overwrite down, so every level of the tree follows the same
                    ' replace-or-keep rule.
                    CopyDirectory(SubDir.FullName, IO.Path.Combine(DestDir.FullName, SubDir.Name), Overwrite)
                Next

            Else
                If IO.File.Exists(DestPath) Then
                Else


                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds addon\params. It keeps the user's existing style, colour and playback settings
    ''' where the file already has them, and falls back to the defaults below otherwise. It returns
    ''' without writing anything when addon.xml is missing.
    ''' </summary>
    Sub create_paramsfile(ByVal addonpath As String,ByVal subsection As String,ByVal group As String,ByVal ratings As String,ByVal baseurl As String)
        Dim paramspath = addonpath + "\params"
        dim xmlpath = addonpath +"\addon.xml"
        if not io.file.Exists(xmlpath) then return

         Dim xmldoc As New XmlDocument
            Dim xmlnode As XmlNodeList
            xmldoc.Load(xmlpath)
            ' Selects the root addon element. If several match, the last match's attributes win,
            ' because each pass overwrites the four variables.
            xmlnode = xmldoc.DocumentElement.SelectNodes("/addon")
            Dim id As String = ""

            Dim name As String = ""

            Dim version As String = ""

            Dim providername As String = ""

            For Each xn As XmlNode In xmlnode
                ' A missing attribute raises an error here, so that assignment is skipped and the
                ' variable keeps its previous value, which is "" on the first pass.
                On Error Resume Next
                id = xn.Attributes("id").InnerText
                name = xn.Attributes("name").InnerText
                version = xn.Attributes("version").InnerText
                providername = xn.Attributes("provider-name").InnerText
            Next
        Dim textcolor As String = "textcolor==#00ffe875"
        Dim textsize As String = "textsize==20"
        Dim infbarforecolor As String = "infobar_forecolor==#00ffe875"
        Dim infobarcolor As String = "infobar_color==#00ffe875"
        Dim style As String = "style==thumbnails"
        Dim fanart As String = "fanart==True"
        Dim downloadimageby As String = "downloadimage_by==thread"
        Dim autonext As String = "autonext==False"
        Dim newline As String = vbNewLine
        If IO.File.Exists(paramspath) Then
            For Each line As String In System.IO.File.ReadAllLines(paramspath)
                ' The stored subsection wins only when the caller passed the default. For example,
                ' an argument of "subsection==general" plus a file line "subsection==kids" keeps
                ' "subsection==kids", while any other argument overwrites the file's value.
                If line.StartsWith("subsection") And subsection = "subsection==general" Then
                    subsection = line
                End If
                If line.StartsWith("style") Then
                    style = line
                End If
                If line.StartsWith("fanart") Then
                    fanart = line
                End If
                If line.StartsWith("downloadimage_by") Then
                    downloadimageby = line
                End If
                If line.StartsWith("autonext") Then
                    autonext = line
                End If
                ' The check uses Contains instead of StartsWith, so any line mentioning baseurl
                ' replaces the caller's baseurl argument, and the last such line wins.
                If line.Contains("baseurl") Then
                    baseurl = line
                End If
                If line.Contains("textcolor") Then
                    textcolor = line
                End If
                If line.Contains("textsize") Then
                    textsize = line
                End If
                If line.Contains("infobar_forecolor") Then
                    infbarforecolor = line
                End If
                If line.Contains("infobar_color") Then
                    infobarcolor = line
                End If
            Next
        End If
        ' Lowercases the selected section, so it is written as, for example, "section==movies"
        ' whatever case the combo shows.
        Dim paramsdata As String = "##params##" + newline + "plugin_title==" + name + newline + "plugin_id==" + id + newline + "section==" + LCase(fentaVofrm.sectionscmb.SelectedItem) + newline
        Dim generalparams As String
        generalparams = paramsdata + subsection + newline + group + newline + ratings + newline + "version==" + version + newline + "provider==" + providername + newline
        Dim styleparams As String =textsize+newline+textcolor+newline+infbarforecolor+newline+infobarcolor+newline +baseurl+newline
         
        Dim typeparams As String =style+newline+fanart+newline+downloadimageby+newline+autonext+newline 
        ' Writes the lines in a fixed order: the header and identity lines, then the caller's
        ' subsection, group and ratings, then version and provider, then the style keys, then the
        ' type keys. Each line ends with vbNewLine, and the whole file is replaced.
        IO.File.WriteAllText(paramspath,generalparams+styleparams+typeparams)
        
    End Sub
    
    
    ''' <summary>
    ''' Does the same job as create_paramsfile with a smaller set of preserved keys. Only textcolor,
    ''' textsize and an audio==True line carry over, while the type lines are always rewritten with
    ''' fixed values that include mediatype==video.
    ''' </summary>
    Sub create_newparamsfile(ByVal addonpath As String,ByVal subsection As String,ByVal group As String,ByVal ratings As String,ByVal baseurl As String)
        Dim paramspath = addonpath + "\params"
        dim xmlpath = addonpath +"\addon.xml"
        if not io.file.Exists(xmlpath) then return

         Dim xmldoc As New XmlDocument
            Dim xmlnode As XmlNodeList
            xmldoc.Load(xmlpath)
            xmlnode = xmldoc.DocumentElement.SelectNodes("/addon")
            Dim id As String = ""

            Dim name As String = ""

            Dim version As String = ""

            Dim providername As String = ""

            For Each xn As XmlNode In xmlnode
                On Error Resume Next
                id = xn.Attributes("id").InnerText
                name = xn.Attributes("name").InnerText
                version = xn.Attributes("version").InnerText
                providername = xn.Attributes("provider-name").InnerText
            Next
        Dim textcolor As String = "textcolor==#00ffe875"
        Dim textsize As String = "textsize==20"
        Dim audio As String = ""
        Dim newline As String = vbNewLine
        If IO.File.Exists(paramspath) Then
            For Each line As String In System.IO.File.ReadAllLines(paramspath)
                ' The leading newline lets the audio line sit after baseurl on its own line. When
                ' no audio==True line exists, audio stays "" and no extra line is written.
                If line.StartsWith("audio==True") Then
                    audio =newline + line
                End If
                If line.Contains("textcolor") Then
                    textcolor = line
                End If
                If line.Contains("textsize") Then
                    textsize = line
                End If
            Next
        End If
        Dim paramsdata As String = "##params##" + newline + "plugin_title==" + name + newline + "plugin_id==" + id + newline + "section==" + LCase(fentaVofrm.sectionscmb.SelectedItem) + newline
        Dim generalparams As String
        generalparams = paramsdata + subsection + newline + group + newline + ratings + newline + "version==" + version + newline + "provider==" + providername + newline
        Dim styleparams As String = textsize+newline+textcolor+newline + baseurl+ audio+newline
         
        Dim typeparams As String ="style==thumbnails"+newline+"fanart==True"+newline+"mediatype==video"+newline+"downloadimage_by==thread"+newline+"autonext==False"+newline
        IO.File.WriteAllText(paramspath,generalparams+styleparams+typeparams)
        
    End Sub
    
    
    
    
    
    
    ''' <summary>
    ''' Installs an add-on archive named group_name. Its entries are staged in a temp folder, then
    ''' the add-on's subtree is copied into addons\&lt;group&gt;.
    ''' </summary>
    Function extractzip1(src) As Object
        
       
        Dim exptempdir1 As String = Application.StartupPath + "\tmp\ezip\extracted_files"

        ' Clears the usr tree left by a previous extraction, so files from an earlier archive
        ' cannot be copied along with this one.
        removedir(Application.StartupPath + "\tmp\ezip\extracted_files\usr")
        Dim dirname = IO.Path.GetFileName(src)
        ' A file name without an underscore names no group and add-on, so nothing is installed. For
        ' example, movies_foo_2 gives group movies and name foo; text after the second underscore
        ' is ignored.
        If Not dirname.Contains("_") Then Return Nothing
        Dim group = dirname.Split("_")(0)
        ' GetFileName keeps the extension, so for a file like movies_foo.zip the name here is
        ' "foo.zip"; the extension drops out only when a third underscore segment follows.
        Dim name = dirname.Split("_")(1)
        Dim destpath As String = Application.StartupPath + "\addons\" + group
        If IO.Directory.Exists(destpath+"/"+name) Then 
            removedir(destpath+"/"+name)
        End If
        src = src.trim
        Using zipobj As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(src)
            For Each e As Ionic.Zip.ZipEntry In zipobj
                If Not IsInsideFolder(exptempdir1, e.FileName) Then Continue For
                e.Extract(exptempdir1, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            Next
        End Using

        ' The lookup inside the staged tree uses the lowercased group, while destpath keeps the
        ' group's original case.
        Dim addondirextract = exptempdir1 + "\usr\lib\enigma2\python\Plugins\Extensions\TeldeVik\addons\" + LCase(group)
       
        If IO.Directory.Exists(destpath + "\" + name) Then
            removedir(destpath + "\\" + name)
        End If
        ' Overwrite is True, so staged files replace any leftovers at the destination.
        CopyDirectory(addondirextract, destpath, True)
        fentaVofrm.getaddons()
        fentaVofrm.sectionscmb.SelectedItem = group
        fentaVofrm.addonslst.SelectedItem = name
       
        ' True only when the named addon folder exists after the copy, else Nothing, which zipfrm
        ' reports as a failure and Form9 reads as False.
        If IO.Directory.Exists(destpath + "\\" + name) Then
            return True
        Else
            Return Nothing
        End If

    End Function
    
    
    ''' <summary>
    ''' Extracts the archive directly into addons\&lt;lowercased ComboBox1 selection&gt; with no
    ''' staging step. It returns that folder path on success, or Nothing after showing the error's
    ''' stack trace.
    ''' </summary>
    Function extractzip2(src) As Object
        Dim dirname = IO.Path.GetFileName(src)
        Dim fdir As String = Application.StartupPath + "\addons\" + LCase(zipfrm.ComboBox1.SelectedItem)
        Try

            Using zipobj As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(src)
                For Each e As Ionic.Zip.ZipEntry In zipobj
                    If Not IsInsideFolder(fdir, e.FileName) Then Continue For
                    e.Extract(fdir, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                Next

            End Using
            fentaVofrm.getaddons()
            ' dirname still includes the archive's extension, so this selection matches only if
            ' the list holds an item with that exact text.
            fentaVofrm.addonslst.SelectedItem = dirname

            Return fdir
        Catch ex As Exception

            MessageBox.Show("Error extracting archive." + vbNewLine + ex.StackTrace)
            ' Refreshes the lists on failure too, since some entries may already have been
            ' written.
            fentaVofrm.getaddons()
            fentaVofrm.addonslst.SelectedItem = dirname
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the root with exactly one trailing separator, so a sibling such as "C:\app\tmpx"
    ''' cannot match the root "C:\app\tmp\". An entry like "../x" resolves to "C:\app\x", which
    ''' fails the prefix test and is skipped. The comparison ignores case.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseDir As String, ByVal entryName As String) As Boolean
        Dim root As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
        Dim target As String = Path.GetFullPath(Path.Combine(baseDir, entryName))
        Return target.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function
End Module
