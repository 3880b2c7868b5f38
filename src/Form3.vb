Public Class Form3

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Builds the add-on folder from the main window's current section and add-on selection,
        ' e.g. appPath\addons\<section>\<addon>, or kodipath\addons\<addon> for Kodi. Each Save
        ' rebuilds it, so a save follows whatever is selected there at that moment.
        Dim addondir As String = (fentaVofrm.appPath & "\addons\" & fentaVofrm.sectionscmb.Text & "\") + fentaVofrm.addonslst.SelectedItem
        If fentaVofrm.sectionscmb.Text = "Kodi" Then addondir = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem

        Try
            ' A missing or unreadable file leaves this box empty. Only the settings box shows a
            ' message instead.
            r1.LoadFile(addondir & "\addon.xml", RichTextBoxStreamType.PlainText)
        Catch ex As Exception

        End Try
        Try
            r2.LoadFile(addondir & "\params", RichTextBoxStreamType.PlainText)
        Catch ex As Exception

        End Try
        Try
            r3.LoadFile(addondir & "\resources\settings.xml", RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            r3.Text = "Settings.xml is not available"
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim addondir As String = (fentaVofrm.appPath & "\addons\" & fentaVofrm.sectionscmb.Text & "\") + fentaVofrm.addonslst.SelectedItem
        If fentaVofrm.sectionscmb.Text = "Kodi" Then addondir = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem
        r1.SaveFile(addondir & "\addon.xml", RichTextBoxStreamType.PlainText)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim addondir As String = (fentaVofrm.appPath & "\addons\" & fentaVofrm.sectionscmb.Text & "\") + fentaVofrm.addonslst.SelectedItem
        If fentaVofrm.sectionscmb.Text = "Kodi" Then addondir = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem
        ' Button2 sits under the settings box, so it saves r3. Button3 sits under the params box
        ' and saves r2. The note shown for a missing settings.xml is not saved as its content.
        If r3.Text = "Settings.xml is not available" Then Exit Sub
        Try
            r3.SaveFile(addondir & "\resources\settings.xml", RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim addondir As String = (fentaVofrm.appPath & "\addons\" & fentaVofrm.sectionscmb.Text & "\") + fentaVofrm.addonslst.SelectedItem
        If fentaVofrm.sectionscmb.Text = "Kodi" Then addondir = fentaVofrm.kodipath & "\addons\" & fentaVofrm.addonslst.SelectedItem
        r2.SaveFile(addondir & "\params", RichTextBoxStreamType.PlainText)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            r2.LoadFile(fentaVofrm.appPath & "\development\params", RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            r2.Text = "Params file is not available"
        End Try
    End Sub

End Class
