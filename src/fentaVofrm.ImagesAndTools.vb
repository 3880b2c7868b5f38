' Menu handlers on the main form that start outside tools for the addon picked in sectionscmb and
' addonslst. Some write a batch file under tmp that runs a Python script with the python.exe in
' pythonpath and ends in pause. Others open a file in IDLE, pass a file or folder to
' Process.Start, or save the picture box image. manageimages builds the E2iplayer icon and logo
' files from an addon's images and reports each step in statuslbl. QuoteArgument wraps a single
' argument so that a started program reads it back unchanged, and several handlers rely on it.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Net


Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only this handler and the ones that open Form16 or play an item check for a selection first.
    ''' It writes and runs a batch file that converts the addon's default.py, then opens default.py
    ''' in IDLE. The IDLE path is built separately: under kodipath for the Kodi section, otherwise
    ''' under appPath with sectionscmb.Text.
    ''' </summary>
    Private Sub ConvertDefaultModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertDefaultModuleToolStripMenuItem.Click
        Dim code As String
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        ' For section S and addon A this gives the line "<pythonpath>\python.exe"
        ' "<StartupPath>/pymodules/converter.py" "<StartupPath>/addons/S/A/default.py", then a
        ' second line, pause, which keeps the console window open to show the output.
        code = """" + pythonpath + "\python.exe"" """ + Application.StartupPath + "/pymodules/converter.py"" " + " """ + Application.StartupPath + "/addons/" + sectionscmb.SelectedItem + "/" + addonslst.SelectedItem + "/default.py""" + " " + vbCrLf + " pause"

        ' The batch file is overwritten on each run. The tmp folder must already exist, and no Try
        ' guards this write or the start below, so a failure leaves the handler through an
        ' exception.
        System.IO.File.WriteAllText(Application.StartupPath + "/tmp/convert.bat", code)
        ' Process.Start returns without waiting for the batch to finish, so IDLE is launched while
        ' the conversion may still be running.
        Process.Start(Application.StartupPath + "/tmp/convert.bat")
        Dim path = ""
        Dim idlepath = ""
        If sectionscmb.Text = "Kodi" Then
            path = kodipath + "\addons\" + addonslst.SelectedItem + "\default.py"
        Else
            path = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem + "\default.py"
        End If
        idlepath = pythonpath + "\Lib\idlelib\idle.pyw"
        Try
            Process.Start(idlepath, QuoteArgument(path))
        Catch ex As Exception
            statuslbl.Text = "Unable to open default file"
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' The folder goes to the shell, which opens it in a window. Errors are shown in label1, not
    ''' statuslbl.
    ''' </summary>
    Private Sub AddonsFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddonsFolderToolStripMenuItem.Click
        Dim path = appPath + "/addons"
        Try
            Process.Start(path)
        Catch ex As Exception
            label1.Text = "Unable to open addons folder"
            Exit Sub
        End Try
    End Sub

    Private Sub AssignImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignImageToolStripMenuItem.Click
        Try
            ' Element 2 of the getjparams result for the menu list selection is used as the image
            ' file name.
            Dim imgname = getjparams(menu_data, menulst)(2)
            Dim dst = Application.StartupPath + "/addons/" + sectionscmb.SelectedItem + "/" + addonslst.SelectedItem + "/img/" + imgname
            ' The image is always written as JPEG, whatever extension imgname has. If PictureBox1
            ' has no image, or the img folder is missing, the exception is caught below and shown
            ' in a message box.
            PictureBox1.Image.Save(dst, ImageFormat.Jpeg)
            statuslbl.Text = "picture saved as " + dst
            ' The saved file is read back so that the background shows what is now on disk.
            ' Bitmap.FromFile keeps that file open while the image is in use.
            PictureBox1.BackgroundImage = System.Drawing.Bitmap.FromFile(dst)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This has no Handles clause. It saves as PNG to imgname alone, so a relative name resolves
    ''' against the process's current directory.
    ''' </summary>
    Private Sub AssignPictureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim imgname = getjparams(menu_data, menulst)(2)
            PictureBox1.Image.Save(imgname, ImageFormat.Png)
            statuslbl.Text = "picture saved as " + imgname
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' No return type is declared, so this returns Object holding the whole response body as text.
    ''' Using disposes the response and the reader even on error, and request or read failures go to
    ''' the caller.
    ''' </summary>
    Private Function getpage(ByVal url As String) 'read html
        Dim request As WebRequest = WebRequest.Create(url)
        Using response As WebResponse = request.GetResponse(), sr As New StreamReader(response.GetResponseStream())
            getpage = sr.ReadToEnd
        End Using
    End Function


    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Dim url = "http://updates.example/TSplugins/fentaVo/version"
        ' The user flag and the reset counter are set before downloaddata so that they are in
        ' place when it runs.
        user = True
        counter = 0
        downloaddata(url)
    End Sub

    ''' <summary>
    ''' This has no Handles clause. The updater is started and the form closes straight away,
    ''' without waiting for the updater.
    ''' </summary>
    Private Sub InstallLastUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShellExecute(Application.StartupPath + "/updates.exe")
        Me.Close()
    End Sub


    Private Sub DownloadImageToolStripMenuItem_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DownloadImageToolStripMenuItem.Disposed

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ManageIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Only the E2iplayer section is handled, and the status then shows the result of each step.
    ''' For any other section the method just clears the status text. srcdir must hold icon.png
    ''' and default.py, and may hold logo.png.
    ''' </summary>
    Sub manageimages(ByVal srcdir As String)
        Dim newline = vbCrLf
        ' DoEvents lets pending UI messages, such as a repaint after the menu closes, run before
        ' the file work starts.
        Application.DoEvents()
        Dim msg As String = ""
        If sectionscmb.Text = "E2iplayer" Then
            'create fake icon
            If addonslst.SelectedItem = Nothing Then
                statuslbl.Text = "No selected addon"
                Exit Sub
            End If
            ' Replace removes every "host", not just a leading one. "hostexample" becomes
            ' "example", and "hostghost" becomes "g".
            Dim hostname As String = addonslst.SelectedItem.Replace("host", "") 'try to find addons name
            Dim res As String
            ' Any failure here is noted in the status and skips the rest of this block. The logo
            ' block below still runs.
            Try
                ' CreateDirectory does nothing if the folder exists, so reruns are fine.
                Directory.CreateDirectory(srcdir + "\IPTVPlayer\icons\PlayerSelector\")
                Directory.CreateDirectory(srcdir + "\IPTVPlayer\hosts\")
                ' Three square copies of icon.png are made at 100, 120 and 135 pixels. For
                ' hostname "example" these are example100.png, example120.png and example135.png.
                res = ResizeImagefromfile(srcdir + "\icon.png", srcdir + "\IPTVPlayer\icons\PlayerSelector\" + hostname + "100.png", 100, 100)
                ' The first result replaces msg, and each later result is added on a new line, so
                ' the status lists the steps in order.
                msg = res
                res = ResizeImagefromfile(srcdir + "\icon.png", srcdir + "\IPTVPlayer\icons\PlayerSelector\" + hostname + "120.png", 120, 120)
                msg += newline + res
                res = ResizeImagefromfile(srcdir + "\icon.png", srcdir + "\IPTVPlayer\icons\PlayerSelector\" + hostname + "135.png", 135, 135)
                msg += newline + res


                ' The script copy keeps the full list item name, for example hostexample.py, while
                ' the icons use the name without "host". True overwrites an existing copy.
                File.Copy(srcdir + "\default.py", srcdir + "\IPTVPlayer\hosts\" + addonslst.SelectedItem + ".py", True) 'addons name is not always parsers name
            Catch e As Exception
                msg += newline + e.Message

            End Try

            'create logo icon
            Try

                Directory.CreateDirectory(srcdir + "\IPTVPlayer\icons\logos")
                If File.Exists(srcdir + "\logo.png") Then
                    ' The logo is 120x42, made from logo.png when present and otherwise from
                    ' icon.png.
                    res = ResizeImagefromfile(srcdir + "\logo.png", srcdir + "\IPTVPlayer\icons\logos\" + hostname + "logo.png", 120, 42)
                    msg += newline + res
                Else
                    res = ResizeImagefromfile(srcdir + "\icon.png", srcdir + "\IPTVPlayer\icons\logos\" + hostname + "logo.png", 120, 42)
                    msg += newline + res
                End If

            Catch e As Exception
                msg += newline + e.Message
            End Try


        End If
        statuslbl.Text = msg
    End Sub
    Private Sub ResizeImagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeImagesToolStripMenuItem.Click
        ' This builds the folder under appPath from the section text and the addon name.
        ' manageimages checks the addon selection only for E2iplayer.
        Dim folderpath = appPath + "\addons\" + sectionscmb.Text + "\" + addonslst.SelectedItem
        manageimages(folderpath)
    End Sub


    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim path = appPath + "/scripts/script.module.urlresolver/lib/urlresolver/hosts"
        Try
            ' Process.Start hands the path to the shell, which opens the folder or the file's
            ' associated program. The next handlers differ only in the path and in how errors are
            ' shown: a message box or label1.
            Process.Start(path)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim path = appPath + "/scripts/script.module.urlresolver/lib/IPTVPlayer/libs/urlparser.py"
        Try
            Process.Start(path)
        Catch ex As Exception
            label1.Text = "Unable to open default file"
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim path = appPath + "/scripts/script.module.urlresolver/lib/urlresolver/supservers.py"
        Try
            Process.Start(path)
        Catch ex As Exception
            label1.Text = "Unable to open default file"
            Exit Sub
        End Try
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim path = appPath + "/scripts/script.module.urlresolver/lib/IPTVPlayer/libs/pCommon.py"
        Try
            Process.Start(path)
        Catch ex As Exception
            label1.Text = "Unable to open default file"
            Exit Sub
        End Try

    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Dim path = appPath + "\scripts\script.module.main\lib\itools.py"
        Try
            ' VB strings have no escape sequences, so "\\" puts two backslashes into the path. The
            ' script path is quoted so that spaces survive.
            Process.Start(pythonpath + "\\Lib\idlelib\idle.bat", QuoteArgument(path))
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Dim path = appPath + "\scripts\script.module.main\lib\tstools.py"
        Try
            Process.Start(pythonpath + "\\Lib\idlelib\idle.bat", QuoteArgument(path))
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub DarkenFanartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DarkenFanartToolStripMenuItem.Click


    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ' An addon must be selected before Form16 opens as a modal dialog.
        If addonslst.SelectedItem Is Nothing Then
            statuslbl.Text = "No selected addon"
            Exit Sub
        End If
        Dim frm As New Form16
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If itemslst.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim url As String = ""
        If itemslst.SelectedItem Is Nothing = False Then
            ' Element 2 of the getjparams result for the items list selection is used as the media
            ' URL.
            url = getjparams(items_data, itemslst)(2)
        Else
            Exit Sub
        End If

        Dim playerexe As String = getpotplayer()
        ' The quoted URL is passed as the single argument to the player path from getpotplayer.
        ' Any start failure is not caught here.
        Process.Start(playerexe, QuoteArgument(url))

    End Sub

    ''' <summary>
    ''' This follows the Windows rule for splitting a command line, where backslashes are literal
    ''' unless they come before a quote. The output is always quoted, even with no spaces, and
    ''' Nothing becomes "" (an empty quoted argument).
    ''' </summary>
    Friend Shared Function QuoteArgument(ByVal value As String) As String
        If value Is Nothing Then value = ""
        Dim sb As New System.Text.StringBuilder()
        Dim backslashes As Integer = 0
        sb.Append(""""c)
        ' Backslashes are only counted here, because how many to write depends on the next
        ' character.
        For Each c As Char In value
            If c = "\"c Then
                backslashes += 1
            ElseIf c = """"c Then
                ' A run of n backslashes before a quote becomes 2n+1, which keeps the backslashes
                ' and escapes the quote. Input a\"b goes to a, one pending backslash, then \\\"
                ' and b, giving "a\\\"b".
                sb.Append("\"c, backslashes * 2 + 1)
                sb.Append(c)
                backslashes = 0
            Else
                ' Before any other character, backslashes are literal, so they are written as they
                ' are.
                sb.Append("\"c, backslashes)
                sb.Append(c)
                backslashes = 0
            End If
        Next
        ' Trailing backslashes are doubled so the closing quote is not escaped. C:\dir\ becomes
        ' "C:\dir\\".
        sb.Append("\"c, backslashes * 2)
        sb.Append(""""c)
        Return sb.ToString()
    End Function

    Private Sub InstallPythonPackageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallPythonPackageToolStripMenuItem.Click

        ' Form17 and Form18 open as modal dialogs, so the main form waits until they close.
        Dim frm As New Form17
        frm.ShowDialog()

    End Sub

    Private Sub ConvertPyoOrPycModuleToPyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertPyoOrPycModuleToPyToolStripMenuItem.Click
        Dim frm As New Form18
        frm.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Dim msg, darkenpy, command, path As String
        ' The quoted fanart path plus the factor 0.6 form the tail of the darken command, with
        ' section and addon names lowercased. The next two handlers are the same apart from
        ' factors 0.4 and 0.8.
        msg = """" + appPath + "\addons\" + LCase(sectionscmb.SelectedItem) + "\" + LCase(addonslst.SelectedItem) + "\fanart.jpg"" 0.6"
        darkenpy = appPath + "\pymodules\darken.py"
        command = "pause"
        path = Application.StartupPath + "\tmp\darken.bat"
        ' The file is deleted first because WriteAllText below is called with append True. Without
        ' this, every run would add a new command to the old ones.
        If File.Exists(path) Then
            File.Delete(path)
        End If
        Dim pythoncli As String
        pythoncli = pythonpath + "\python.exe"
        ' The leading CRLF makes the batch start with a blank line, so the python line reads
        ' "<python.exe>" "<darken.py>" '1' "<fanart.jpg>" 0.6 and then pause follows. The single
        ' quotes stay with '1' because cmd does not strip them.
        msg = vbCrLf + """" + pythoncli + """ """ + darkenpy + """ " + "'1' " + msg + " " + vbCrLf + command
        My.Computer.FileSystem.WriteAllText(path, msg, True)
        Process.Start(path)

    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Dim msg, darkenpy, command, path As String
        msg = """" + appPath + "\addons\" + LCase(sectionscmb.SelectedItem) + "\" + LCase(addonslst.SelectedItem) + "\fanart.jpg"" 0.4"
        darkenpy = appPath + "\pymodules\darken.py"
        command = "pause"
        path = Application.StartupPath + "\tmp\darken.bat"
        If File.Exists(path) Then
            File.Delete(path)
        End If
        Dim pythoncli As String
        pythoncli = pythonpath + "\python.exe"
        msg = vbCrLf + """" + pythoncli + """ """ + darkenpy + """ " + "'1' " + msg + " " + vbCrLf + command
        My.Computer.FileSystem.WriteAllText(path, msg, True)
        Process.Start(path)

    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Dim msg, darkenpy, command, path As String
        msg = """" + appPath + "\addons\" + LCase(sectionscmb.SelectedItem) + "\" + LCase(addonslst.SelectedItem) + "\fanart.jpg"" 0.8"
        darkenpy = appPath + "\pymodules\darken.py"
        command = "pause"
        path = Application.StartupPath + "\tmp\darken.bat"
        If File.Exists(path) Then
            File.Delete(path)
        End If
        Dim pythoncli As String
        pythoncli = pythonpath + "\python.exe"
        msg = vbCrLf + """" + pythoncli + """ """ + darkenpy + """ " + "'1' " + msg + " " + vbCrLf + command
        My.Computer.FileSystem.WriteAllText(path, msg, True)
        Process.Start(path)

    End Sub

    Private Sub SplitContainer5_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer5.Paint

    End Sub

    Private Sub SToolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SToolToolStripMenuItem.Click
        Dim path = appPath + "\scripts\script.module.main\lib\iTools.py"
        Try
            Process.Start(pythonpath + "\\Lib\idlelib\idle.bat", QuoteArgument(path))
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' -NoExit keeps the PowerShell window open after it changes to the c:/python27 folder.
    ''' </summary>
    Private Sub WindowsShellToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsShellToolStripMenuItem.Click
        Dim MyPowerShell As New Process
        Dim builtcommand As Object
        builtcommand = "-NoExit -Command " & Chr(34) & "& cd c:/python27" & Chr(34)
        MyPowerShell.StartInfo.WorkingDirectory = Environment.SystemDirectory & "\WindowsPowershell\v1.0\"
        MyPowerShell.StartInfo.FileName = "powershell.exe"
        MyPowerShell.StartInfo.Arguments = builtcommand
        ' With shell execute on, PowerShell gets its own console window and is not tied to this
        ' form's streams.
        MyPowerShell.StartInfo.UseShellExecute = True
        MyPowerShell.Start()
    End Sub


End Class
