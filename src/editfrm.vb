''' <summary>
''' Edits the id, name, version and provider-name attributes of the root element of the selected
''' add-on's addon.xml; the rest of the file is kept as it is.
''' </summary>
Public Class editfrm
    ''' <summary>
    ''' Set once on Load and reused by Save, so both always work on the same file.
    ''' </summary>
    Dim addonxml As String = ""

    Private Sub editfrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Kodi add-ons live under kodipath\addons; every other section uses its lower-cased folder
        ' under appPath\addons.
        If fentaVofrm.sectionscmb.Text = "Kodi" Then
            addonxml = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem & "\addon.xml"
        Else
            addonxml = fentaVofrm.appPath & "\addons\" & LCase(fentaVofrm.sectionscmb.Text) & "\" & fentaVofrm.addonslst.SelectedItem & "\addon.xml"
        End If
        Try
            Dim doc As New Xml.XmlDocument
            doc.Load(addonxml)
            ' An attribute missing from the root gives an empty box rather than an error.
            TextBox1.Text = doc.DocumentElement.GetAttribute("id")
            TextBox2.Text = doc.DocumentElement.GetAttribute("name")
            TextBox3.Text = doc.DocumentElement.GetAttribute("version")
            TextBox4.Text = doc.DocumentElement.GetAttribute("provider-name")
        Catch ex As Exception
            Label5.Text = ex.Message
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The file is read again here, so edits made to it since Load are kept apart from these
        ' four attributes.
        Try
            Dim doc As New Xml.XmlDocument
            ' Keeps the file's own whitespace and line breaks on save.
            doc.PreserveWhitespace = True
            doc.Load(addonxml)
            ' An empty box writes an empty attribute instead of removing it.
            doc.DocumentElement.SetAttribute("id", TextBox1.Text)
            doc.DocumentElement.SetAttribute("name", TextBox2.Text)
            doc.DocumentElement.SetAttribute("version", TextBox3.Text)
            doc.DocumentElement.SetAttribute("provider-name", TextBox4.Text)
            doc.Save(addonxml)
            Label5.Text = "Saved " & addonxml
        Catch ex As Exception
            Label5.Text = ex.Message
        End Try
    End Sub
End Class
