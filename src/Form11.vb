''' <summary>
''' Shows the selected add-on's fanart.jpg, or says that the add-on has none.
''' </summary>
Public Class Form11

    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fanart As String
        If fentaVofrm.sectionscmb.Text = "Kodi" Then
            fanart = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem & "\fanart.jpg"
        Else
            fanart = fentaVofrm.appPath & "\addons\" & LCase(fentaVofrm.sectionscmb.Text) & "\" & fentaVofrm.addonslst.SelectedItem & "\fanart.jpg"
        End If
        If IO.File.Exists(fanart) Then
            ' Read from memory, so the file stays free for the darken menu while this is open.
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fanart)))
        Else
            Label1.Text = "This addon has no fanart"
        End If
    End Sub
End Class
