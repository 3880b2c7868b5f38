''' <summary>
''' Installs a python package with pip through tmp\pip.bat, run like the program's other batches.
''' </summary>
Public Class Form17

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim name As String = Trim(TextBox1.Text)
        If name = "" Then
            Label1.Text = "Enter python package name"
            Exit Sub
        End If
        Dim batfile As String = fentaVofrm.appPath + "\tmp\pip.bat"
        ' The write below appends, so the old batch is deleted first.
        If IO.File.Exists(batfile) Then
            IO.File.Delete(batfile)
        End If
        ' The trailing pause keeps the console open so pip's output can be read.
        Dim datatoadd As String = vbNewLine + """" + fentaVofrm.pythonpath + "\python.exe"" -m pip install " + name + vbNewLine + "pause"
        My.Computer.FileSystem.WriteAllText(batfile, datatoadd, True)
        Label1.Text = "Installing " + name + ".."
        Application.DoEvents()
        fentaVofrm.ShellandWait(batfile)
        Label1.Text = "Done: pip install " + name
    End Sub
End Class
