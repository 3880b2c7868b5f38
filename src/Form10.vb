''' <summary>
''' Shows one text file and saves it back. With fentaVofrm.openfile set, the file is that name
''' inside the selected add-on's folder; otherwise it is fentaVofrm.defaultfile.
''' </summary>
Public Class Form10
    Dim myfile As String = ""

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If fentaVofrm.openfile <> "" Then
            If fentaVofrm.sectionscmb.Text = "Kodi" Then
                myfile = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem & "\" & fentaVofrm.openfile
            Else
                myfile = fentaVofrm.appPath & "\addons\" & LCase(fentaVofrm.sectionscmb.Text) & "\" & fentaVofrm.addonslst.SelectedItem & "\" & fentaVofrm.openfile
            End If
        Else
            myfile = fentaVofrm.defaultfile
        End If
        ' A file that does not exist yet leaves the box empty; Save creates it.
        If IO.File.Exists(myfile) Then
            RichTextBox1.Text = IO.File.ReadAllText(myfile)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        IO.File.WriteAllText(myfile, RichTextBox1.Text)
        Label1.Text = "Saved " & myfile
    End Sub
End Class
