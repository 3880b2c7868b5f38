' Publishes update files and addon repository content over FTP through one shared WinSCP session.
' Load restores the server fields from settings, opens the session, fills the local lists of
' today's update files and repo entries, then lists two remote folders. Upload handlers push files
' with PutFiles and then relist the matching remote folder so its list box shows the result.
' Errors are caught and shown in Label7 or a message box rather than raised. Every listing and
' upload uses the session field, so each depends on connect having opened it.
Imports System.IO
Imports System.XML
Imports WinSCP

Public Class Form12
    ''' <summary>
    ''' Reused across connects; connect overwrites protocol, host, user and password before every
    ''' Open.
    ''' </summary>
    Dim mySessionOptions As New SessionOptions
    ''' <summary>
    ''' The one session used by all uploads and listings; closed on disconnect and when the form
    ''' closes.
    ''' </summary>
    Dim mySession As New Session
    Dim tmpdir As String = fentaVofrm.appPath & "\tmp\ezip"

    ''' <summary>
    ''' The server fields go back into My.Settings, the password encrypted, so the next Load refills
    ''' them. Any error from
    ''' closing the session is only shown in Label7.
    ''' </summary>
    Private Sub Form12_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.serverip = TextBox6.Text
        My.Settings.serverhost = TextBox5.Text
        My.Settings.serverpassword = protectpassword(TextBox4.Text)
        Try
            mySession.Close()
        Catch ex As Exception
            Label7.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Lists the names of the files directly under the startup folder's repo\repo; GetFiles returns
    ''' files only, so subfolders are not listed. If the folder is missing, the error text goes to
    ''' Label7 and the list stays empty because it was cleared first.
    ''' </summary>
    Private Sub localrepolist()
        repolist.Items.Clear()
        Dim filename As String
        Dim repopath As String = Application.StartupPath & "\repo\repo"

        Try
            Dim files() As String = System.IO.Directory.GetFiles(repopath)
            Dim filepath As String
            For Each filepath In files
                filename = Path.GetFileName(filepath)
                repolist.Items.Add(filename)
            Next
        Catch ex As Exception
            Label7.Text = ex.Message
        End Try
        updateslst.Focus()
        updateslst.Select()

    End Sub

    ''' <summary>
    ''' Returns the last-write date as a short date string in the current culture, so tsupdatelst
    ''' can compare it as text with today's date.
    ''' </summary>
    Private Function getdate(ByVal filepath) As Object
        Return System.IO.File.GetLastWriteTime(filepath).ToShortDateString
    End Function
    ''' <summary>
    ''' Lists only files in the chosen folder's updates subfolder that were last written today. For
    ''' example, a file written yesterday at 23:59 is skipped and one written today at 00:01 is
    ''' listed.
    ''' </summary>
    Private Sub tsupdatelst()

        updateslst.Items.Clear()
        Dim filename As String
        Dim repopath As String = My.Settings.teldevikPath & "\updates"

        Try
            Dim files() As String = System.IO.Directory.GetFiles(repopath)
            Dim filepath As String
            For Each filepath In files
                Dim filedate As String = getdate(filepath)
                Dim todaydate As String = Date.Now.ToShortDateString
                filename = Path.GetFileName(filepath)
                ' Both sides come from ToShortDateString in the same culture, so this text
                ' comparison matches on calendar date and ignores the time of day.
                If todaydate = filedate Then
                    updateslst.Items.Add(filename)
                End If
            Next
        Catch ex As Exception

            Label7.Text = ex.Message
        End Try
        updateslst.Focus()
        updateslst.Select()

    End Sub
    ''' <summary>
    ''' Uploads addons.xml, then its md5 file, then the contents of the addon folder selected on the
    ''' main form. Check throws on a failed transfer, so one failure stops the remaining uploads and
    ''' its message is shown.
    ''' </summary>
    Private Sub uploadrepo()

        Dim addonpath, xmlsrc, md5src As Object
        Dim appPath, reporoot, filename As String
        appPath = fentaVofrm.appPath
        Label7.Text = "Please wait.."
        filename = fentaVofrm.addonslst.SelectedItem
        addonpath = appPath & "\repo\repo\" & filename
        xmlsrc = appPath & "\repo\repo\addons.xml"
        md5src = appPath & "\repo\repo\addons.xml.md5"

        ' serverrepopath must end with "/", because file names are appended with no separator. For
        ' example, "/TeldeVik/repo/" and "x" give "/TeldeVik/repo/x/".
        reporoot = My.Settings.serverrepopath
        filename = reporoot + fentaVofrm.addonslst.SelectedItem + "/"
        Try
            mySession.PutFiles(xmlsrc, reporoot & "addons.xml").Check()
            mySession.PutFiles(md5src, reporoot & "addons.xml.md5").Check()
            ' The trailing "\*" sends the folder's contents rather than the folder itself. The
            ' target's trailing "/" places them inside the remote addon folder.
            mySession.PutFiles(addonpath + "\*", filename).Check()
            Label7.Text = "Server repo updated successfully"
        Catch ex As Exception
            Label7.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Returns True on success. On failure it shows the error in a message box and returns False,
    ''' so Button3 can report each file without its loop stopping.
    ''' </summary>
    Private Function uploadfile(ByVal src, ByVal dst)

        Try
            mySession.PutFiles(src, dst).Check()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Private Sub Form12_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        TextBox6.Text = My.Settings.serverip
        TextBox5.Text = My.Settings.serverhost
        TextBox4.Text = unprotectpassword(My.Settings.serverpassword)
        ' Shows the form before the blocking connect and listings so the wait text is visible.
        ' connect must run before both listfiles2 calls, since they read through the session.
        Me.Show()
        Label7.Text = "Please wait.."
        serverlst.Items.Clear()
        connect()
        tsupdatelst()
        localrepolist()
        listfiles2("/TeldeVik/repo/", serverrep)

        listfiles2("/TeldeVik/software_official", serverlst)

    End Sub
    ''' <summary>
    ''' Replaces the box's items with the remote directory's entry names. If an update is selected,
    ''' it then selects each entry whose name contains that update's name minus its last
    ''' underscore-separated part.
    ''' </summary>
    Private Sub listfiles2(ByVal src As String, ByVal box As ListBox)

        Dim directory As RemoteDirectoryInfo
        Dim fileInfo As RemoteFileInfo
        box.Items.Clear()
        Try
            ' List directory content
            directory = mySession.ListDirectory(src)
            For Each fileInfo In directory.Files
                box.Items.Add(fileInfo.Name)
            Next

            For Each item As String In box.Items
                If updateslst.SelectedItem IsNot Nothing Then
                    ' For example, "plugin_tool_1.2.zip" splits to a last part of "1.2.zip".
                    ' Replacing that part leaves "plugin_tool_" as the prefix searched for in each
                    ' remote name.
                    Dim strings = updateslst.SelectedItem.ToString.Split("_")

                    Dim last = strings(strings.Length - 1)
                    Dim addon = updateslst.SelectedItem.ToString.Replace(last, "")
                    If InStr(item, addon) Then
                        box.SelectedItem = item
                    End If
                End If
            Next
            Label7.Text = "files listing finished"
        Catch ex As Exception
            Label7.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Session options are rebuilt from the text boxes on each call, so edits take effect on the
    ''' next connect; an open session is closed first.
    ''' </summary>
    Private Sub connect()


        ' Setup session options
        With mySessionOptions
            .Protocol = Protocol.Ftp
            .HostName = TextBox6.Text
            .UserName = TextBox5.Text
            .Password = TextBox4.Text

        End With

        Try
            If mySession.Opened Then mySession.Close()
            mySession.Open(mySessionOptions)
            Label7.Text = "connect is successful"
            connectlbl.ForeColor = Color.Green
            connectlbl.Text = "connected"
        Catch ex As Exception
            ' Failure is shown both in Label7 and in a message box, and the label turns red so it
            ' is visible that later uploads have no open session.
            Label7.Text = ex.Message
            MsgBox(ex.Message)
            connectlbl.ForeColor = Color.Red
            connectlbl.Text = "disconnected"
        End Try


    End Sub

    Private Sub updateslst_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles updateslst.SelectedIndexChanged



    End Sub

    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' Relists the remote repo folder after the upload so the new addon folder appears.
        uploadrepo()
        listfiles2("/TeldeVik/repo/", serverrep)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim ck As DialogResult = fbd.ShowDialog
        If ck = DialogResult.OK Then
            ' Saved at once because tsupdatelst reads this setting to find the updates folder.
            My.Settings.teldevikPath = fbd.SelectedPath
            My.Settings.Save()
            tsupdatelst()
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim xmlurl As String = "http://updates.example/TeldeVik/teldevik.php?xml=UPDATE"

        fentaVofrm.ShellExecute(xmlurl)
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim c As Integer = 0
        ' Each selected update goes to the remote folder under the same name. c counts the
        ' attempts so the status names each file by its position.
        For Each item In updateslst.SelectedItems
            Dim filename As String = My.Settings.teldevikPath + "\updates\" + item
            Dim remote As String = "/TeldeVik/software_official/" + item
            c += 1
            Label7.Text = "Uploading file " & c & " wait...."
            ' Lets the label repaint between uploads, because the loop runs on the UI thread.
            Application.DoEvents()
            If uploadfile(filename, remote) Then
                Label7.Text = "file " & c & " uploaded successfully"
            Else

                Label7.Text = "file " & c & " upload failed"

            End If
        Next
        listfiles2("/TeldeVik/software_official", serverlst)
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        connect()
        listfiles2("/TeldeVik/software_official/", serverlst)
        listfiles2("/TeldeVik/repo", serverrep)
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Try
            mySession.Close()
            connectlbl.ForeColor = Color.Red
            connectlbl.Text = "disconnected"
        Catch ex As Exception
            Label7.Text = ex.Message
            ' If Close throws, the label follows the session's actual Opened state instead of
            ' assuming it is disconnected.
            connectlbl.ForeColor = If(mySession.Opened, Color.Green, Color.Red)
            connectlbl.Text = If(mySession.Opened, "connected", "disconnected")
        End Try

    End Sub
    ''' <summary>
    ''' Starts WinSCP.exe from the startup folder with an ftp address built from these text boxes.
    ''' The address is wrapped in quotes so it is passed as a single argument.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        Dim host, pass, user, address As String
        Dim winscppath As String = Application.StartupPath & "/WinSCP.exe"
        host = TextBox2.Text
        user = TextBox3.Text
        pass = TextBox1.Text
        If pass Is Nothing Then
            Label2.Text = "Host is not available,please select from list"
        Else
            address = "ftp://" & user & ":" & pass & "@" & host
            Process.Start(winscppath, """" & address & """")
        End If

    End Sub
End Class
