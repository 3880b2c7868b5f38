''' <summary>
''' Loads a plain-text file into r1 when the form opens. With logfrmstring "packages" it shows the
''' packages "new_addons" file. Otherwise the Kodi section reads kodi.log from kodipath with
''' "\addons" removed, and other sections read the application's temp log. On Error Resume Next
''' leaves r1 empty if the file cannot be read.
''' </summary>
Public Class logfrm

    Private Sub r1_TextChanged(sender As Object, e As System.EventArgs) Handles r1.TextChanged

    End Sub

    Private Sub logfrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim myfile As String = ""
        r1.Text = ""

        If fentaVofrm.logfrmstring = "packages" Then

            myfile = fentaVofrm.appPath & "\packages\new_addons"
            On Error Resume Next
            r1.LoadFile(myfile, RichTextBoxStreamType.PlainText)
            Exit Sub


        End If

        If fentaVofrm.sectionscmb.SelectedItem = "Kodi" Then

            myfile = fentaVofrm.kodipath.Replace("\addons", "") & "\kodi.log"
        Else
            myfile = fentaVofrm.appPath & "\tmp\fentaVo_log"

        End If
        On Error Resume Next
        r1.LoadFile(myfile, RichTextBoxStreamType.PlainText)


    End Sub
End Class
