''' <summary>
''' Manages the add-ons on the box for the section selected in the main window. The FTP session
''' uses the box settings Form15 saved, and is opened on Load: the modules set Label2 on the default
''' instance without showing it, so the constructor must not connect.
''' </summary>
Public Class Form4
    Dim mySessionOptions As New WinSCP.SessionOptions
    Dim mySession As WinSCP.Session
    Dim remotefolder As String

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        remotefolder = "/usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/" + LCase(fentaVofrm.sectionscmb.SelectedItem)
        Label1.Text = remotefolder
        With mySessionOptions
            .Protocol = WinSCP.Protocol.Ftp
            .HostName = My.Settings.stbip
            .UserName = My.Settings.stbuser
            .Password = unprotectpassword(My.Settings.stbpass)
        End With
        Try
            mySession = New WinSCP.Session
            mySession.Open(mySessionOptions)
            Label2.Text = "connect is successful"
        Catch ex As Exception
            Label2.Text = ex.Message
            Exit Sub
        End Try
        listaddons()
    End Sub

    ''' <summary>
    ''' A listing error, such as a section folder not yet on the box, goes to Label2 and leaves the
    ''' list empty.
    ''' </summary>
    Private Sub listaddons()
        ListBox1.Items.Clear()
        Try
            For Each fileInfo As WinSCP.RemoteFileInfo In mySession.ListDirectory(remotefolder).Files
                ListBox1.Items.Add(fileInfo.Name)
            Next
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Sends the main window's add-on folder; the remote path ends in "/" so the folder keeps its
    ''' name on the box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Without a selected add-on the local path would be the whole section folder.
        If fentaVofrm.addonslst.SelectedItem Is Nothing Then
            Label2.Text = "No selected addon"
            Exit Sub
        End If
        Dim localfolder As String = fentaVofrm.appPath + "\addons\" + LCase(fentaVofrm.sectionscmb.SelectedItem) + "\" + fentaVofrm.addonslst.SelectedItem
        Label2.Text = "Please wait.."
        Application.DoEvents()
        Try
            mySession.PutFiles(localfolder, remotefolder + "/").Check()
            Label2.Text = "Addon sent"
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
        listaddons()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Without a selected entry the path would be the section folder itself.
        If ListBox1.SelectedItem Is Nothing Then
            Label2.Text = "No selected addon"
            Exit Sub
        End If
        Try
            If mySession.RemoveFiles(remotefolder + "/" + ListBox1.SelectedItem).IsSuccess Then
                Label2.Text = "Addon removed"
            Else
                Label2.Text = "Addon not removed"
            End If
        Catch ex As Exception
            Label2.Text = ex.Message
        End Try
        listaddons()
    End Sub

    Private Sub Form4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            mySession.Close()
        Catch
        End Try
    End Sub
End Class
