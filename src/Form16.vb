''' <summary>
''' A settings dialog for the add-on picked in fentaVofrm: it previews text and info-bar colours and
''' text size on sample labels and saves them to that add-on's params file. On load it paints the
''' add-on's fanart as the background, then readparmfile fills the nine combo boxes from params, or
''' from defaults for absent keys. Changing a combo box restyles the preview labels at once. Button1
''' runs writeparmfile, which rewrites params with the current combo values, keeping other "=="
''' lines, and closes the form.
''' </summary>
Public Class Form16
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' SelectedItem is read as an HTML colour string such as "#400601" and applied to all four
        ' text preview labels.
        Label7.ForeColor = ColorTranslator.FromHtml((ComboBox2.SelectedItem))
        Label8.ForeColor = ColorTranslator.FromHtml((ComboBox2.SelectedItem))
        Label10.ForeColor = ColorTranslator.FromHtml((ComboBox2.SelectedItem))
        Label11.ForeColor = ColorTranslator.FromHtml((ComboBox2.SelectedItem))
    End Sub

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failure, such as a missing fanart.jpg, is skipped, so the form still opens and
        ' params is still read.
        On Error Resume Next
        ' A section "Video" and add-on X gives appPath\addons\video\X\fanart.jpg; the section name
        ' is lower-cased to form the folder.
        Dim fanartfile As String = fentaVofrm.appPath + "\addons\" + LCase(fentaVofrm.sectionscmb.Text) + "\" + fentaVofrm.addonslst.SelectedItem + "\fanart.jpg"
        ' Kodi add-ons live under kodipath with no section folder between addons and the add-on
        ' name.
        If fentaVofrm.sectionscmb.Text = "Kodi" Then fanartfile = fentaVofrm.kodipath + "\addons\" + fentaVofrm.addonslst.SelectedItem + "\fanart.jpg"
        ' Reading the bytes into a MemoryStream first means the image does not keep fanart.jpg
        ' open after loading.
        Me.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fanartfile)))
        readparmfile()
    End Sub
    ''' <summary>
    ''' Builds the params path by the same section and Kodi rule as the fanart path, then copies
    ''' each key's value into its combo box.
    ''' </summary>
    Private Sub readparmfile()
        Dim args() As String
        Dim pfile As String = fentaVofrm.appPath + "\addons\" + LCase(fentaVofrm.sectionscmb.Text) + "\" + fentaVofrm.addonslst.SelectedItem + "\params"
        If fentaVofrm.sectionscmb.Text = "Kodi" Then pfile = fentaVofrm.kodipath + "\addons\" + fentaVofrm.addonslst.SelectedItem + "\params"

        ' With no params file the method exits before the defaults below, so the combo boxes keep
        ' whatever text they already had.
        If Not IO.File.Exists(pfile) Then
            Exit Sub
        End If
        args = IO.File.ReadAllLines(pfile)
        'textsize==23
        'textcolor==#400601
        'infobar_color==#eb6267
        'infobar_forecolor==#400601
        'style==list
        'fanart==True
        'mediatype==music
        'downloadimage_by==thread
        'autonext==False
        Dim textsize As String = ""
        Dim textcolor As String = ""
        Dim infobar_color As String = ""
        Dim style As String = ""
        Dim fanart As String = ""
        Dim mediatype As String = ""
        Dim downloadimage_by As String = ""
        Dim autonext As String = ""
        Dim infobar_forecolor As String = ""
        ' Defaults for keys the file lacks; a key present in the file overrides its default.
        textsize = "20" : textcolor = "#76addc" : infobar_forecolor = "#76addc" : infobar_color = "#76addc" : style = "thumbnails" : fanart = "True" : mediatype = "video" : downloadimage_by = "twisted" : autonext = "False"
        Dim line As String
        For Each line In args
            ' Each line is tested against every key, so if a key repeats, its last line wins; the
            ' value is the text after the first "==".
            If line.StartsWith("textsize") Then textsize = Split(line, "==")(1)
            If line.StartsWith("textcolor") Then textcolor = Split(line, "==")(1)
            If line.StartsWith("infobar_color") Then infobar_color = Split(line, "==")(1)
            If line.StartsWith("infobar_forecolor") Then infobar_forecolor = Split(line, "==")(1)
            If line.StartsWith("style") Then style = Split(line, "==")(1)
            If line.StartsWith("fanart") Then fanart = Split(line, "==")(1)
            If line.StartsWith("mediatype") Then mediatype = Split(line, "==")(1)
            If line.StartsWith("downloadimage_by") Then downloadimage_by = Split(line, "==")(1)
            If line.StartsWith("autonext") Then autonext = Split(line, "==")(1)
        Next
        ComboBox1.Text = textsize
        ComboBox2.Text = textcolor
        ComboBox8.Text = infobar_forecolor
        ComboBox9.Text = infobar_color
        ComboBox3.Text = style
        ComboBox4.Text = fanart
        ComboBox5.Text = mediatype
        ComboBox6.Text = downloadimage_by
        ComboBox7.Text = autonext
    End Sub
    ''' <summary>
    ''' Rewrites params in place: keys already in the file keep their position with fresh values,
    ''' and missing keys go at the end.
    ''' </summary>
    Private Sub writeparmfile()
        Dim args() As String
        Dim line As String
        Dim params As String = fentaVofrm.appPath + "\addons\" + LCase(fentaVofrm.sectionscmb.Text) + "\" + fentaVofrm.addonslst.SelectedItem + "\params"
        If fentaVofrm.sectionscmb.Text = "Kodi" Then params = fentaVofrm.kodipath + "\addons\" + fentaVofrm.addonslst.SelectedItem + "\params"

        If IO.File.Exists(params) Then
            ' The old lines must be read before the writer opens, since opening with append False
            ' empties the file.
            args = IO.File.ReadAllLines(params)
        Else
            args = New String() {}
        End If
        'textsize==23
        'textcolor==#400601
        'infobar_color==#eb6267
        'infobar_forecolor==#400601
        'style==list
        'fanart==True
        'mediatype==music
        'downloadimage_by==thread
        'autonext==False
        Dim file As System.IO.StreamWriter
        ' Append False truncates the file, or creates it if it does not exist.
        file = My.Computer.FileSystem.OpenTextFileWriter(params, False)
        Dim seen As String = ""
        ' The header is always written first; an old header line has no "==" so it is dropped
        ' below and never doubled.
        file.WriteLine("##params##")
        For Each line In (args)
            line = Trim(line)
            ' Blank lines, and leading or trailing spaces, are not carried over.
            If line = "" Then Continue For
            ' Each recognised key line is replaced by its current combo value, and its name is
            ' added to seen for the check after the loop.
            If line.StartsWith("textsize") Then
                seen = seen + "textsize"
                file.WriteLine("textsize==" + ComboBox1.Text)
            ElseIf line.StartsWith("textcolor") Then
                seen = seen + "textcolor"
                file.WriteLine("textcolor==" + ComboBox2.Text)
            ElseIf line.StartsWith("infobar_forecolor") Then
                seen = seen + "infobar_forecolor"
                file.WriteLine("infobar_forecolor==" + ComboBox8.Text)
            ElseIf line.StartsWith("infobar_color") Then
                seen = seen + "infobar_color"
                file.WriteLine("infobar_color==" + ComboBox9.Text)
            ElseIf line.StartsWith("style") Then
                seen = seen + "style"
                file.WriteLine("style==" + ComboBox3.Text)
            ElseIf line.StartsWith("fanart") Then
                seen = seen + "fanart"
                file.WriteLine("fanart==" + ComboBox4.Text)
            ElseIf line.StartsWith("mediatype") Then
                seen = seen + "mediatype"
                file.WriteLine("mediatype==" + ComboBox5.Text)
            ElseIf line.StartsWith("downloadimage_by") Then
                seen = seen + "downloadimage_by"
                file.WriteLine("downloadimage_by==" + ComboBox6.Text)
            ElseIf line.StartsWith("autonext") Then
                seen = seen + "autonext"
                file.WriteLine("autonext==" + ComboBox7.Text)
            Else
                ' Unrecognised lines survive only if they look like key==value pairs.
                If line.Contains("==") Then file.WriteLine(line)
            End If
        Next
        ' A key seen in the old file is added to seen; any key never seen is appended here, so the
        ' saved file always holds all nine keys. A missing file gives an empty args, and only
        ' these lines are written.
        If Not seen.Contains("textsize") Then file.WriteLine("textsize==" + ComboBox1.Text)
        If Not seen.Contains("textcolor") Then file.WriteLine("textcolor==" + ComboBox2.Text)
        If Not seen.Contains("infobar_forecolor") Then file.WriteLine("infobar_forecolor==" + ComboBox8.Text)
        If Not seen.Contains("infobar_color") Then file.WriteLine("infobar_color==" + ComboBox9.Text)
        If Not seen.Contains("style") Then file.WriteLine("style==" + ComboBox3.Text)
        If Not seen.Contains("fanart") Then file.WriteLine("fanart==" + ComboBox4.Text)
        If Not seen.Contains("mediatype") Then file.WriteLine("mediatype==" + ComboBox5.Text)
        If Not seen.Contains("downloadimage_by") Then file.WriteLine("downloadimage_by==" + ComboBox6.Text)
        If Not seen.Contains("autonext") Then file.WriteLine("autonext==" + ComboBox7.Text)
        file.Close()
        ' Saving closes the form.
        Me.Close()
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' Clicking this label resets it to a fixed 12-point bold underlined font, whatever size
        ' ComboBox1 holds.
        Label7.Font = New System.Drawing.Font("Comic Sans MS", 12, FontStyle.Bold Or FontStyle.Underline)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Size is half the chosen text size, rounded by VB's Integer conversion: "23" gives 11.5,
        ' rounded to 12, and "21" gives 10.5, rounded to 10.
        Dim fontsize As Integer = CInt(ComboBox1.Text) / 2
        Label7.Font = New System.Drawing.Font("Comic Sans MS", fontsize, FontStyle.Bold Or FontStyle.Underline)
        Label8.Font = New System.Drawing.Font("Comic Sans MS", fontsize, FontStyle.Bold Or FontStyle.Underline)
        Label10.Font = New System.Drawing.Font("Comic Sans MS", fontsize, FontStyle.Bold Or FontStyle.Underline)
        Label11.Font = New System.Drawing.Font("Comic Sans MS", fontsize, FontStyle.Bold Or FontStyle.Underline)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        writeparmfile()

    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' The info-bar foreground colour previews on Label12 and Label15.
        Label12.ForeColor = ColorTranslator.FromHtml((ComboBox8.SelectedItem))
        Label15.ForeColor = ColorTranslator.FromHtml((ComboBox8.SelectedItem))
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        ' The info-bar colour previews as Label12's background only.
        Label12.BackColor = ColorTranslator.FromHtml((ComboBox9.SelectedItem))
    End Sub
End Class
