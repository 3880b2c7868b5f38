''' <summary>
''' Makes an STB package from an add-on copied to packages\&lt;section&gt;\&lt;addon&gt;. The zip is named
''' &lt;Section&gt;_&lt;addon&gt;_&lt;version&gt;.zip and holds the add-on under the STB addons tree, which is the
''' layout extractzip1 installs from.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Lists the main window's sections and selects its section and add-on.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each section As Object In fentaVofrm.sectionscmb.Items
            ListBox1.Items.Add(section)
        Next
        ' Selecting the section fills ListBox2 through SelectedIndexChanged, so the add-on can be
        ' selected right after.
        ListBox1.SelectedItem = fentaVofrm.sectionscmb.SelectedItem
        ListBox2.SelectedItem = fentaVofrm.addonslst.SelectedItem
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ListBox2.Items.Clear()
        Dim sectionpath As String = fentaVofrm.appPath + "\packages\" + ListBox1.SelectedItem
        ' A section with no package made yet has no folder under packages.
        If Not IO.Directory.Exists(sectionpath) Then Exit Sub
        For Each fld As String In IO.Directory.GetDirectories(sectionpath)
            ListBox2.Items.Add(IO.Path.GetFileName(fld))
        Next
    End Sub

    ''' <summary>
    ''' Writes the zip and appends the add-on's block to packages\new_addons. Any error, such as a
    ''' missing or malformed addon.xml, is shown in Label1 and nothing is logged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim section As String = ListBox1.SelectedItem
        Dim addon As String = ListBox2.SelectedItem
        Dim addonfolder As String = fentaVofrm.appPath + "\packages\" + section + "\" + addon
        Try
            Dim doc As New Xml.XmlDocument()
            doc.Load(addonfolder + "\addon.xml")
            Dim root As Xml.XmlElement = doc.DocumentElement
            Dim version As String = root.GetAttribute("version")
            Dim packagename As String = section + "_" + addon + "_" + version + ".zip"

            Using zip As New Ionic.Zip.ZipFile
                ' The box keeps each section's add-ons in a lower-case folder, which extractzip1 reads.
                zip.AddDirectory(addonfolder, "usr/lib/enigma2/python/Plugins/Extensions/TeldeVik/addons/" + LCase(section) + "/" + addon)
                zip.Save(fentaVofrm.appPath + "\packages\" + packagename)
            End Using

            ' Same block as the repo log: with several description elements the last one is kept.
            Dim description As String = ""
            For Each node As Xml.XmlNode In doc.GetElementsByTagName("description")
                description = node.InnerXml
            Next
            Using outfile As New IO.StreamWriter(fentaVofrm.appPath + "\packages\new_addons", True)
                outfile.WriteLine(Environment.NewLine + "********************************************")
                outfile.Write("Title: " + root.GetAttribute("name") + Environment.NewLine + "id: " + root.GetAttribute("id") + Environment.NewLine + "version: " + version + Environment.NewLine _
                              + "provider: " + root.GetAttribute("provider-name") + Environment.NewLine + "description: " + description)
            End Using
            Label1.Text = "Package created: " + packagename
        Catch ex As Exception
            Label1.Text = ex.Message
        End Try
    End Sub
End Class
