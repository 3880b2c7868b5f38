Imports System.IO
Public Class Form15
    ''' <summary>
    ''' Session settings are rebuilt from the text boxes on every connect attempt, so the values
    ''' typed last are the ones used.
    ''' </summary>
    Dim mySessionOptions As New WinSCP.SessionOptions
    ''' <summary>
    ''' One session is shared by every method here: connect opens it, the transfer routines use it,
    ''' and it is disposed when the form closes.
    ''' </summary>
    Dim mySession As New WinSCP.Session

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Label4.Text = "Please wait.."
        Application.DoEvents()
        connect()
    End Sub
    ''' <summary>
    ''' Returns True only when the transfer succeeds; any error is shown in a message box and in
    ''' Label4, and False is returned instead of raising.
    ''' </summary>
    Private Function downloadfile(src, dst)
        Try

            Dim tOption As New WinSCP.TransferOptions
            tOption.TransferMode = WinSCP.TransferMode.Binary

            Dim transferResult As WinSCP.TransferOperationResult
            ' The False argument keeps the remote file in place after the download, and binary
            ' mode copies the bytes unchanged.
            transferResult = mySession.GetFiles(CStr(src), CStr(dst), False, tOption)
            transferResult.Check()
            downloadfile = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Label4.Text = ex.Message
            downloadfile = False
        End Try
    End Function
    Private Sub sendstream()


        Dim localfile As String
        Dim streamlink As String
        Dim stream As String = ""
        Dim remotefile As String
        Label4.Text = "Please wait.."
        Application.DoEvents()
        localfile = fentaVofrm.appPath & "\tmp\iptvlst"
        remotefile = "/media/hdd/TeldeVik/iptv/iptvlist"
        Try

            ' A list that could not be fetched is not replaced by one holding only the new stream.
            If Not downloadfile(remotefile, localfile) Then Exit Sub
            streamlink = InputBox("Enter your stream link", "Stream")
            ' An empty reply, which is also what Cancel gives, closes the form without changing
            ' the remote list.
            If streamlink = "" Then
                Label4.Text = "stb Connected"
                Me.Close()

                Exit Sub

            End If
            Dim name As String
            Try
                name = IO.Path.GetFileName(streamlink).Split("."c)(0)
            Catch
                name = System.IO.Path.GetFileName(streamlink)

            End Try

            ' Each entry is one line in the form "iptv;name;link", with the line break written
            ' before it so it follows the existing last line.
            stream = Environment.NewLine & "iptv;" & name & ";" & streamlink

            ' The True flag appends to the downloaded copy, so uploading it replaces the remote
            ' list with the old entries plus the new one.
            My.Computer.FileSystem.WriteAllText(localfile, stream, True)
            mySession.PutFiles(localfile, remotefile).Check()
            Label4.Text = "Your stream added successfully,open stb TeldeVik/iptv/useriptv to watch your stream"

        Catch ex As Exception
            Label4.Text = ex.Message
        End Try
    End Sub
    Private Sub sendm3u()
        Dim localfile As String = ""
        If ofd1.ShowDialog = Windows.Forms.DialogResult.OK Then

            localfile = ofd1.FileName
        Else
            Me.Close()
            Exit Sub
        End If
        Dim remotefile As String
        Label4.Text = "Please wait.."
        Application.DoEvents()
        ' The selected file keeps its own name in the remote iptv folder.
        remotefile = "/media/hdd/TeldeVik/iptv/" & IO.Path.GetFileName(localfile)
        Try

            mySession.PutFiles(localfile, remotefile).Check()
            Label4.Text = "m3u uploaded successfully,open stb TeldeVik/desktop/m3uplayer to watch your m3u"
        Catch ex As Exception
            Label4.Text = ex.Message
        End Try
    End Sub
    Private Sub connect()
        Label4.Text = "Please wait.."
        Application.DoEvents()

        With mySessionOptions
            .Protocol = WinSCP.Protocol.Ftp
            .HostName = TextBox1.Text
            .UserName = TextBox2.Text
            .Password = TextBox3.Text
        End With
        Try
            ' A session that is already open is closed first, so it can be opened again with the
            ' new settings.
            If mySession.Opened Then mySession.Close()
            mySession.Open(mySessionOptions)
            Label4.Text = "connect is successful"
            ' The settings are saved only after a successful open.
            My.Settings.stbip = TextBox1.Text
            My.Settings.stbuser = TextBox2.Text
            My.Settings.stbpass = protectpassword(TextBox3.Text)
            My.Settings.Save()
            ' form15str picks the follow-up action; any other value skips both branches and opens
            ' Form4 as a dialog before this form closes.
            If fentaVofrm.form15str = "stream" Then
                sendstream()


                Exit Sub
            End If
            If fentaVofrm.form15str = "m3u" Then
                sendm3u()


                Exit Sub
            End If
        Catch ex As Exception
            ' On failure the form stays open so the user can correct the fields and retry.
            Label4.Text = "connection failed,check box ip,username,password " & ex.Message

            Exit Sub
        End Try
        Dim frm As New Form4

        frm.ShowDialog()


        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim scannerpath As String
        scannerpath = fentaVofrm.appPath & "\external_software\ipscanner.exe"
        Try
            Process.Start(scannerpath)
        Catch ex As Exception
            MsgBox(ex.Message)


        End Try
    End Sub

    Private Sub Form15_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Trim(My.Settings.stbip)
        TextBox2.Text = Trim(My.Settings.stbuser)
        ' The stored password is reversed with unprotectpassword, the counterpart of the
        ' protectpassword call used when saving.
        TextBox3.Text = Trim(unprotectpassword(My.Settings.stbpass))
    End Sub

    Private Sub Form15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        mySession.Dispose()
    End Sub
End Class
