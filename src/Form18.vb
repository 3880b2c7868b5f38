''' <summary>
''' Converts a compiled python module back to source with uncompyle6 through tmp\uncompyle.bat; the
''' .py is written beside the chosen file.
''' </summary>
Public Class Form18

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            uncompyle(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Writes the batch for one file and runs it.
    ''' </summary>
    Public Sub uncompyle(ByVal pyfile As String)
        Dim batfile As String = fentaVofrm.appPath + "\tmp\uncompyle.bat"
        ' The write below appends, so the old batch is deleted first.
        If IO.File.Exists(batfile) Then
            IO.File.Delete(batfile)
        End If
        Dim outfolder As String = IO.Path.GetDirectoryName(pyfile)
        ' The trailing pause keeps the console open so the decompiler's output can be read.
        Dim datatoadd As String = vbNewLine + """" + fentaVofrm.pythonpath + "\Scripts\uncompyle6.exe"" -o """ + outfolder + """ """ + pyfile + """" + vbNewLine + "pause"
        My.Computer.FileSystem.WriteAllText(batfile, datatoadd, True)
        Label1.Text = "Converting " + pyfile + ".."
        Application.DoEvents()
        fentaVofrm.ShellandWait(batfile)
        Label1.Text = "Done: output in " + outfolder
    End Sub
End Class
