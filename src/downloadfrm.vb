Imports System.IO

Public Class downloadfrm

    ''' <summary>
    ''' Set by DownloadFile before the download starts and read by the progress handler for both the
    ''' ratio and the total shown, so it must be filled first.
    ''' </summary>
    Dim remoteFileSize As Int64
    Dim surl As String = "http://updates.example/TSplugins/fentaVo/11-3-2019_updates.zip"
    Dim completed As Boolean = False

    ''' <summary>
    ''' Rebuilds ListBox1 with bare file names, not full paths, so every other handler prefixes the
    ''' updates folder again. Any failure, such as a missing folder, leaves the list empty and shows
    ''' the message in Label3.
    ''' </summary>
    Private Sub filllist()
        Dim updatesdir As String = Application.StartupPath & "\updates"
        ListBox1.Items.Clear()
        Dim filename As String = ""
        Try
            For Each ff As String In IO.Directory.GetFiles(updatesdir)
                filename = System.IO.Path.GetFileName(ff)
                ListBox1.Items.Add(filename)
            Next
        Catch ex As Exception
            Label3.Text = ex.Message
        End Try
    End Sub

    Private Sub downloadfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btn_Cancel.Enabled = False

        lbl_DownloadStatus.Text = ""
        With ProgressBar1
            .Minimum = 0
            .Maximum = 100
            .Visible = False
        End With

        ' Showing the form first makes it visible while the download starts from Load.
        Me.Show()
        startdownload(surl)
    End Sub

    Private Sub btn_DownloadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DownloadFile.Click
        startdownload(surl)
    End Sub

    Private Sub startdownload(ByVal url)
        Try
            btn_Cancel.Enabled = True
            btn_DownloadFile.Enabled = False
            Dim filename As String = Path.GetFileNameWithoutExtension(url)
            Dim extention As String = Path.GetExtension(url)
            If extention Is Nothing Then
                extention = "mp4"
            End If
            Dim counter As Integer = 1
            Dim formatdir As String = Application.StartupPath & "\updates\"
            Dim basefilename As String = filename

            ' Path.GetExtension keeps the dot, so the check is on e.g. "updates\name.zip". If that
            ' exists, the loop tries "name1.zip", then "name2.zip", always appending the counter
            ' to the original base name.
            While File.Exists(formatdir & filename & extention)
                filename = basefilename & counter
                counter = counter + 1
            End While
            Label3.Text = formatdir & filename & extention
            Label2.Text = "Downloading...."
            ' Lets the labels repaint before the HEAD request blocks the UI thread.
            Application.DoEvents()
            Me.DownloadFile(formatdir & filename & extention)
            ' DownloadFileAsync has only been started here, so the list is refreshed right after
            ' the start, not after completion.
            filllist()
            Application.DoEvents()
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        'Cancel the asynchronous download!........

        wc.CancelAsync()
        btn_Cancel.Enabled = False
        btn_DownloadFile.Enabled = True
    End Sub


    Private Sub DownloadFile(ByVal filePathToSaveAs As String)
        Try
            ' The address always comes from the surl field, so the parameter only decides where
            ' the file is saved.
            Dim RemoteURI As New Uri(surl)
            remoteFileSize = ReturnRemoteFileSize(RemoteURI.ToString)

            ' ReturnRemoteFileSize gives -1 when the HEAD request throws. ContentLength is also -1
            ' when the server sends no length; in both cases no download starts and the buttons
            ' are reset.
            If (remoteFileSize > -1) Then
                wc.DownloadFileAsync(RemoteURI, filePathToSaveAs)
                ProgressBar1.Visible = True
            Else
                Label1.Text = "The remote file size returned 0 bytes."
                Label2.Text = "Download failed.."
                btn_Cancel.Enabled = False
                btn_DownloadFile.Enabled = True
            End If

        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
    End Sub

    Private Function ReturnRemoteFileSize(ByVal url As String) As Int64
        Dim filesize As Int64 = 0

        Try
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            ' HEAD fetches only the headers, so the size is known without transferring the body.
            ' The Using block disposes of the response.
            request.Method = "HEAD"

            Using response As System.Net.WebResponse = request.GetResponse
                filesize = response.ContentLength
            End Using

        Catch ex As Exception
            filesize = -1

        End Try
        Return filesize


    End Function


    Private Function ReturnRemoteFileSize(ByVal uri As Uri, ByVal cred As System.Net.NetworkCredential) As Long
        Dim filesize As Long = 0
        Try
            Dim fr As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(uri), System.Net.HttpWebRequest)
            With fr
                .Method = System.Net.WebRequestMethods.Ftp.GetFileSize

                Using response As System.Net.HttpWebResponse = fr.GetResponse
                    filesize = response.ContentLength
                End Using
            End With
        Catch ex As Exception
            filesize = -1
        End Try
        Return filesize
    End Function

    Private Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        ' A size the server reported as zero or too small gives no ratio above 100 %.
        Dim fileRatio As Double = If(remoteFileSize > 0, Math.Min(e.BytesReceived / remoteFileSize, 1), 0)
        ' Converts bytes to megabytes with one decimal, e.g. 1572864 bytes / 1048576 = 1.5, shown
        ' as "1.5MB".
        Dim sofar As String = Math.Round((e.BytesReceived / 1048576), 1, MidpointRounding.AwayFromZero) & "MB"
        Dim totalsize As String = Math.Round((remoteFileSize / 1048576), 1, MidpointRounding.AwayFromZero) & "MB"

        Label1.Text = sofar & "/" & totalsize

        With ProgressBar1
            ' The ratio is clamped to 0..1, so e.g. 0.5 gives 50, within the 0..100 range set in
            ' Load.
            .Value = CInt(fileRatio * 100)
            .Refresh()
        End With
        With lbl_DownloadStatus
            ' "p1" formats the ratio as a culture-specific percentage with one decimal, e.g. 0.5
            ' as 50.0 %.
            .Text = fileRatio.ToString("p1") & " Complete"
            .Refresh()
        End With
    End Sub

    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        ProgressBar1.Visible = False
        lbl_DownloadStatus.Text = ""
        btn_Cancel.Enabled = False
        btn_DownloadFile.Enabled = True
        ' Cancelled is checked first, so a cancel from btn_Cancel shows its own message rather
        ' than an error.
        If (e.Cancelled) Then
            Label2.Text = "The user cancelled the download."
        ElseIf e.Error IsNot Nothing Then
            Label2.Text = e.Error.Message
        Else
            Label2.Text = "File download completed."
        End If
        Try
            Dim temp As String
            For Each temp In ListBox1.Items
                ' Label3 still holds the full target path set by startdownload; its file name is
                ' compared with the list entries to select the downloaded file.
                If (IO.Path.GetFileName(Label3.Text) = temp) Then
                    ListBox1.SelectedItem = temp
                End If
            Next

            ListBox1.Focus()
            ListBox1.Select()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim newfile As String
        Dim newname As String
        Try
            Dim oldname As String = Application.StartupPath & "\updates\" + ListBox1.SelectedItem
            newname = InputBox("Enter new file name", "Rename", ListBox1.SelectedItem)
            newfile = Application.StartupPath & "\updates\" + newname
            ' The existence check prevents renaming onto another file. RenameFile takes only the
            ' new name, not a path, so newname is passed.
            If (System.IO.File.Exists(newfile) = True) Then
                MsgBox("File is already exists)")
                Exit Sub
            End If
            My.Computer.FileSystem.RenameFile(oldname, newname)
            filllist()
            Try
                Dim temp As String
                For Each temp In ListBox1.Items
                    ' filllist cleared the list, so the renamed entry is found again by name and
                    ' reselected.
                    If newname = temp Then
                        ListBox1.SelectedItem = temp
                    End If
                Next
                ListBox1.Focus()
                ListBox1.Select()
            Catch
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Try
            Dim selectfile As String = Application.StartupPath & "\updates\" + ListBox1.SelectedItem
            Try
                ' The value from getplayerexe is used as the program to run, with the selected
                ' file's full path as its argument.
                Process.Start(getplayerexe(), selectfile)
            Catch
                Label2.Text = "unable to open application"
            End Try

        Catch
            Label2.Text = "unable to open application"
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim selectfile As String = Application.StartupPath & "\updates\" + ListBox1.SelectedItem
        Try
            ' The file info is held as Object, so length is read late-bound. A missing file or no
            ' selection throws and leaves Label4 unchanged.
            Dim info As Object = My.Computer.FileSystem.GetFileInfo(selectfile)
            Dim size As Double = info.length
            Dim sizeformat As String = Math.Round((size / 1048576), 1, MidpointRounding.AwayFromZero) & "MB"
            Label4.Text = "Size : " & sizeformat
        Catch

        End Try


    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim result As DialogResult = MessageBox.Show("Are you sure?", "Delete", MessageBoxButtons.YesNo)
        If result = DialogResult.No Then
            Exit Sub
        End If
        Try
            Dim path As String = Application.StartupPath & "\updates\" + ListBox1.SelectedItem
            System.IO.File.Delete(path)
            ' The list is rebuilt so the deleted name disappears.
            filllist()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A single WebClient serves DownloadFile, the cancel button and both handlers. WithEvents is
    ''' what lets the Handles clauses above receive its events.
    ''' </summary>
    Private WithEvents wc As New System.Net.WebClient

End Class
