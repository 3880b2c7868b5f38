Imports System.IO
Imports System.Net
Imports System.Security.Cryptography

Module Module1
    ''' <summary>
    ''' A single shared WebClient; declaring it WithEvents lets the Handles clauses below receive
    ''' its completion events.
    ''' </summary>
    Dim WithEvents wClient As New WebClient()
    ''' <summary>
    ''' counter and user together decide which download completions reach CheckForUpdates; when user
    ''' is True, status text and a "No updates available" message are also shown.
    ''' </summary>
    Public counter As Integer = 0
    Public user As Boolean
    ''' <summary>
    ''' Stretches the image to exactly width by Height, so the aspect ratio is not kept, unlike
    ''' ResizeImage.
    ''' </summary>
    Public Function ResizeImage2(ByVal InputImage As Image, ByVal width As Integer, ByVal Height As Integer) As Image
        Return New Bitmap(InputImage, New Size(width, Height))
    End Function

    ''' <summary>
    ''' The source is copied into a temporary Bitmap, which is disposed at End Using; the Bitmap
    ''' overload is chosen because bmSource is typed Bitmap, and its result is a separate new
    ''' bitmap.
    ''' </summary>
    Public Function ResizeImage(SourceImage As Image, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap

        Using bmSource As New Bitmap(SourceImage)
            Return ResizeImage(bmSource, TargetWidth, TargetHeight)
        End Using

    End Function


    ''' <summary>
    ''' Fits the source inside the target size, keeping its aspect ratio and centring it; the unused
    ''' margin keeps the new 32bpp ARGB bitmap's initial pixels.
    ''' </summary>
    Public Function ResizeImage(ByVal bmSource As Bitmap, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap

        Dim bmDest As New Bitmap(TargetWidth, TargetHeight, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        ' Using / on Integers yields a Double, so the aspects are fractional; the Object variables
        ' make the arithmetic and comparisons late-bound.
        Dim oSourceAspect As Object = bmSource.Width / bmSource.Height
        Dim oTargetAspect As Object = bmDest.Width / bmDest.Height
        Dim oDestX As Object = 0
        Dim oDestY As Object = 0
        Dim oDestWidth As Object = bmDest.Width
        Dim oDestHeight As Object = bmDest.Height
        ' The aspects must match exactly, as Doubles, for the whole frame to be used.
        If oTargetAspect = oSourceAspect Then
            'same width and height
        ElseIf oTargetAspect > oSourceAspect Then
            'if the destination is wider than the source then scale the width to match
            oDestWidth = Convert.ToInt32(Math.Floor(oSourceAspect * oDestHeight))
            ' Example: a 200x400 source (aspect 0.5) into a 100x100 target gives width
            ' floor(0.5*100)=50 and x floor((100-50)/2)=25.
            oDestX = Convert.ToInt32(Math.Floor((bmDest.Width - oDestWidth) / 2))
        Else
            'if the destination is taller than the source then scale the height to match
            oDestHeight = Convert.ToInt32(Math.Floor(1 / oSourceAspect * oDestWidth))
            ' Example: a 400x200 source (aspect 2) into a 100x100 target gives height
            ' floor(0.5*100)=50 and y 25, so bands 25 pixels high stay above and below.
            oDestY = Convert.ToInt32(Math.Floor((bmDest.Height - oDestHeight) / 2))
        End If
        ' The Graphics object is disposed here, but bmDest is returned undisposed, so the caller
        ' owns it.
        Using graph As Object = Graphics.FromImage(bmDest)
            With graph
                .CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                .CompositingMode = Drawing2D.CompositingMode.SourceOver
                .DrawImage(bmSource, oDestX, oDestY, oDestWidth, oDestHeight)
            End With
        End Using
        Return bmDest
    End Function
    ''' <summary>
    ''' The return type is undeclared, so it returns Object; it returns a status string, and any
    ''' exception while loading, resizing or saving gives the "failed" text.
    ''' </summary>
    Public Function ResizeImagefromfile(srcimagefile As String, destimagefile As String, ByVal iwidth As Integer, ByVal iheight As Integer)
        Try

            ' Backslashes in both paths are turned into forward slashes before use.
            Dim srcimg As Image = Image.FromFile(srcimagefile.Replace("\", "/"))
            Dim Img As Image = ResizeImage(srcimg, iwidth, iheight)
            srcimg.Dispose()
            Img.Save(destimagefile.Replace("\", "/"))
            Img.Dispose()

        Catch ex As Exception
            Return "resizing failed " + Path.GetFileName(srcimagefile)
        End Try
        Return "resizing success " + Path.GetFileName(srcimagefile)
    End Function
    ''' <summary>
    ''' Returns True once the asynchronous download has started, not when it has finished; the text
    ''' then arrives in wClient_DownloadStringCompleted. A malformed URL, or a start that otherwise
    ''' throws, returns False.
    ''' </summary>
    Public Function downloaddata(url As String)
        Try
            wClient.DownloadStringAsync(New Uri(url))
        Catch
            Return False

        End Try
        Return True
    End Function
    Private Sub wClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles wClient.DownloadProgressChanged
    End Sub

    ''' <summary>
    ''' With user False, completions alternate: counter 0 becomes 1 and that result is processed,
    ''' while the next one resets counter to 0 and is skipped. With user True, only a completion
    ''' that finds counter at 0 is processed.
    ''' </summary>
    Private Sub wClient_DownloadStringCompleted(ByVal sender As Object, ByVal e As DownloadStringCompletedEventArgs) Handles wClient.DownloadStringCompleted
        If user = False Then
            If counter > 0 Then
                counter = 0
                Exit Sub
            End If
        Else
            If counter > 0 Then
                counter = 1
                Exit Sub
            End If
        End If
        counter = counter + 1
        ' A failed download only reports its error message; no update check runs.
        If e.Error IsNot Nothing Then
            fentaVofrm.statuslbl.Text = e.Error.Message
            Exit Sub
        End If
        CheckForUpdates(e.Result)
    End Sub
    ''' <summary>
    ''' Both the local version file and the downloaded text must split on "_" into at least three
    ''' parts, with the version at index 1 and a d-M-yyyy date at index 2; a newer version takes
    ''' precedence over a newer patch date.
    ''' </summary>
    Public Sub CheckForUpdates(versioninfo_new As String)
        Dim versionpath As String = fentaVofrm.appPath + "\version"
        Dim newversion As String()
        Dim versioninf As String = "13.2.4"
        ' The initial values above are replaced by this file's contents; a missing file, or one
        ' with fewer than three parts, throws here or at the indexing below.
        Dim versiontext As String = File.ReadAllText(versionpath)
        Dim patchdate As String = "20-03-2019"
        Dim arrtext() As String

        If user = True Then
            fentaVofrm.statuslbl.Text = "Checking updates,please wait..."
        End If
        ' Lets the status label repaint before the comparison continues.
        Application.DoEvents()
        arrtext = versiontext.Split("_")
        versioninf = arrtext(1)
        patchdate = arrtext(2)
        Dim compareverinf As String = versioninf
        Dim newversiontext As String = versiontext
        Dim compareupdate As String = patchdate
        Try
            newversiontext = versioninfo_new
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


        ' A Nothing result is treated as empty text; a reply with fewer than three parts clears
        ' the status and ends silently.
        newversion = If(newversiontext, "").Split("_")
        If newversion.Length < 3 Then
            fentaVofrm.statuslbl.Text = " "
            Exit Sub
        End If
        compareverinf = newversion(1)
        compareupdate = newversion(2)

        Dim isnewpatch As Boolean = False
        Dim isnewversion As Boolean = False
        Dim newvernum As Version = Nothing
        ' Version compares numerically, so remote "1.10" beats local "1.2". An unparseable remote
        ' version counts as not newer, while an unparseable local version throws.
        If Version.TryParse(compareverinf, newvernum) AndAlso newvernum > New Version(versioninf) Then
            isnewversion = True
        Else
            isnewversion = False
        End If
        If isnewversion = False Then
            ' The date is consulted only when the version is not newer; an identical string means
            ' no patch, and a remote date that is malformed or not later also means no patch.
            If compareupdate = patchdate Then
                isnewpatch = False
            Else
                Dim tdate As Date = Date.ParseExact(patchdate, "d-M-yyyy", Globalization.CultureInfo.InvariantCulture)
                Dim [cdate] As Date
                If Date.TryParseExact(compareupdate, "d-M-yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, [cdate]) AndAlso [cdate] > tdate Then
                    isnewpatch = True
                Else
                    isnewpatch = False
                End If
            End If
        End If

        fentaVofrm.statuslbl.Text = " "

        If isnewversion = True Then

            ' On Yes, the updater in the startup folder is launched and the main form is closed;
            ' if the launch fails, the form stays open with the error shown in the status label.
            Dim res As MsgBoxResult = MsgBox("New version " + compareverinf + " is available,install now?", MsgBoxStyle.YesNo)
            If res = MsgBoxResult.Yes Then
                If Not ShellExecute(Application.StartupPath + "/updates.exe") Then Exit Sub
                fentaVofrm.Close()
            End If
            fentaVofrm.statuslbl.Text = " "
        Else
            If isnewpatch = True Then
                Dim res As MsgBoxResult = MsgBox("New update " + compareupdate + " is available,install now?", MsgBoxStyle.YesNo)
                If res = MsgBoxResult.Yes Then
                    If Not ShellExecute(Application.StartupPath + "/updates.exe") Then Exit Sub
                    fentaVofrm.Close()
                End If
                fentaVofrm.statuslbl.Text = " "
            Else
                ' The "no updates" message appears only for checks where user is True.
                If isnewversion = False And isnewpatch = False And user = True Then
                    MsgBox("No updates available")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as Start does not throw, without waiting; disposing the Process object
    ''' frees only its handle and does not stop the started program.
    ''' </summary>
    Public Function ShellExecute(ByVal File As String) As Boolean
        Dim oProcess As New Process
        Try
            oProcess.StartInfo.FileName = File
            oProcess.StartInfo.UseShellExecute = True
            oProcess.StartInfo.RedirectStandardOutput = False
            oProcess.Start()
            oProcess.Dispose()
            Return True
        Catch
            fentaVofrm.statuslbl.Text = "unable to open the file"
            Return False
        End Try

    End Function
    ''' <summary>
    ''' A saved password is kept encrypted for the current Windows user (DPAPI), as base64. A value
    ''' that does not decrypt, such as one saved before as plain text, is returned as it is.
    ''' </summary>
    Public Function protectpassword(ByVal password As String) As String
        ' The UTF-8 bytes are protected without extra entropy, so any process running as the same
        ' Windows user can decrypt them.
        Return Convert.ToBase64String(ProtectedData.Protect(Text.Encoding.UTF8.GetBytes(password), Nothing, DataProtectionScope.CurrentUser))
    End Function
    Public Function unprotectpassword(ByVal saved As String) As String
        Try
            Return Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(saved), Nothing, DataProtectionScope.CurrentUser))
        Catch
            Return saved
        End Try
    End Function
    ''' <summary>
    ''' A setting ending in ".exe" (case-sensitive) is used as is; otherwise it is treated as a
    ''' folder, and known executable names are tried in order, with the last name returned even when
    ''' no file exists.
    ''' </summary>
    Function getpotplayer()
        Dim potpath As String = My.Settings.potplayerpath
        If potpath.EndsWith(".exe") Then
            Return potpath
        End If
        Dim ret As String = potpath + "/PotPlayerMini.exe"
        If Not File.Exists(ret) Then
            ret = potpath + "/potplayer.exe"
            If Not File.Exists(ret) Then
                ret = potpath + "/PotPlayerMini64.exe"
                If Not File.Exists(ret) Then
                    ret = potpath + "/PotPlayerMini32.exe"
                End If
            End If
        End If
        Return ret

    End Function
    Function getvlcplayer()
        Dim vlcpath As String = My.Settings.vlcpath
        ' Unlike getpotplayer, this test ignores case and matches ".exe" anywhere in the path.
        If LCase(vlcpath).Contains(".exe") Then
            Return vlcpath
        End If
        Return vlcpath + "/vlc.exe"
    End Function

    ''' <summary>
    ''' The player is chosen by whether the configured path contains "potplayer" or "vlc", ignoring
    ''' case; the probe order matches getpotplayer, and an empty string means neither matched.
    ''' </summary>
    Function getplayerexe()
        Dim playerexe As String = My.Settings.playerpath
        If playerexe.EndsWith(".exe") Then
            Return playerexe
        ElseIf LCase(playerexe).Contains("potplayer") Then
            Dim exepath As String = playerexe + "/PotPlayerMini.exe"
            If Not File.Exists(exepath) Then
                exepath = playerexe + "/potplayer.exe"
                If Not File.Exists(exepath) Then
                    exepath = playerexe + "/PotPlayerMini64.exe"
                    If Not File.Exists(exepath) Then
                        exepath = playerexe + "/PotPlayerMini32.exe"
                    End If
                End If

            End If
            Return exepath
        ElseIf LCase(playerexe).Contains("vlc") Then
            Return playerexe + "/vlc.exe"
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Deletes files recursively but leaves the directory tree in place. Each level catches its own
    ''' exceptions, so a failure in one subfolder shows on the label while its parent continues with
    ''' the next subfolder.
    ''' </summary>
    Public Sub DeleteFilesFromFolder(ByVal Folder As String)
        Try
            If IO.Directory.Exists(Folder) = True Then
                For Each _file As String In IO.Directory.GetFiles(Folder)
                    IO.File.Delete(_file)
                Next
                For Each _folder As String In IO.Directory.GetDirectories(Folder)
                    DeleteFilesFromFolder(_folder)
                Next
                Form4.Label2.Text = "Addon removed"
            End If
        Catch ex As Exception
            Form4.Label2.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Emptying the folder first makes errors appear on Form4's label; the recursive Delete then
    ''' removes the remaining directories, and its failures are ignored.
    ''' </summary>
    Sub removedir(ByVal path As String)
        If Directory.Exists(path) Then
            DeleteFilesFromFolder(path)
            Try
                Directory.Delete(path, True)
            Catch
            End Try
        End If

    End Sub

End Module
