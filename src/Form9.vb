Imports System.IO
Imports System.Xml
Imports Ionic.Zip
Public Class Form9
    ''' <summary>
    ''' Holds one download URL per ListBox1 entry, at the same index, so the selected index of
    ''' ListBox1 picks the matching URL.
    ''' </summary>
    Dim urls As New ArrayList
    Dim apppath As String = fentaVofrm.appPath
    ''' <summary>
    ''' Scratch folder that UnZip deletes and rebuilds on every call.
    ''' </summary>
    Dim tmpdir As String = apppath & "\tmp\ezip"
    Public addon_name As String
    Private Sub readxml()
        ListBox1.Items.Clear()
        urls.Clear()
        Dim url As Object = "http://addons.example/TeldeVik/teldevik.xml"

        Dim doc As New XmlDocument

        Dim addonurl As String

        ' The catalogue is fetched over the network here, and a load or parse failure is not
        ' caught in this method, so Form9_Load shows its message in Label1.
        doc.Load(url)
        Dim cont, nm As String
        Dim sectionnode As XmlElement
        Dim pluginnode As XmlElement

        Dim sectionnodes As XmlNodeList
        Dim pluginnodes As XmlNodeList
        sectionnodes = doc.GetElementsByTagName("plugins")
        For Each sectionnode In sectionnodes

            cont = sectionnode.Attributes.ItemOf("cont").Value
            ' Only the lower-cased selected section is compared, so a "cont" attribute with
            ' capitals never matches.
            If cont = LCase(fentaVofrm.sectionscmb.SelectedItem) Then

                pluginnodes = sectionnode.GetElementsByTagName("plugin")
                For Each pluginnode In pluginnodes

                    nm = pluginnode.Attributes.ItemOf("name").Value
                    addonurl = pluginnode.Item("url").InnerText
                    Try
                        ' Items.Add returns the new item's index, and the URL is inserted at that
                        ' same index so urls stays in step with the list.
                        urls.Insert(ListBox1.Items.Add(nm), addonurl)
                    Catch
                    End Try

                Next
            End If

        Next

        Dim selected = fentaVofrm.addonslst.SelectedItem

        If selected IsNot Nothing Then

            For Each i As Object In ListBox1.Items
                ' InStr returns a position, and any non-zero value counts as True, so the first
                ' entry whose name contains the selected addon text is selected, and the search
                ' stops there.
                If InStr(CStr(i), CStr(selected)) Then
                    ListBox1.SelectedItem = i
                    Exit Sub
                End If
            Next i

        End If

    End Sub
    Sub Extract(ByVal ZipToUnpack As String, ByVal UnpackDirectory As String)

        Using zip As ZipFile = ZipFile.Read(ZipToUnpack)

            Dim e As ZipEntry

            For Each e In zip

                e.Extract(UnpackDirectory, ExtractExistingFileAction.OverwriteSilently)

            Next

        End Using
    End Sub
    Private Sub extract_package(ByVal src)
        Using zip As ZipFile = New ZipFile

            zip.ExtractAll(src, ExtractExistingFileAction.OverwriteSilently)
            Dim sectionfolder As String = fentaVofrm.appPath & "\addons\" + LCase(fentaVofrm.sectionscmb.SelectedItem) + "\"
            zip.Save(sectionfolder)

        End Using
    End Sub
    Private Sub Form9_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form is shown and DoEvents is run so that "Please wait.." is painted before the
        ' blocking catalogue download starts.
        Me.Show()


        Label1.Text = "Please wait.."
        Application.DoEvents()
        Try
            readxml()
            Label1.Text = " "
        Catch ex As Exception
            Label1.Text = ex.Message
        End Try

    End Sub
    Private Sub downloadfile()
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Label1.Text = "Please wait..."
        Application.DoEvents()
        ' This relies on urls and ListBox1 sharing indexes, as readxml builds them.
        Dim url As String = urls(ListBox1.SelectedIndex)

        ' The package keeps the last segment of its URL as its file name inside the packages
        ' folder, and an existing file of that name is replaced.
        Dim filename As String = IO.Path.GetFileName(url)
        filename = fentaVofrm.appPath & "\packages\" & filename

        Try
            Using myWebClient As New Net.WebClient
                myWebClient.DownloadFile(url, filename)
            End Using
        Catch ex As Exception
            Label1.Text = ex.Message
            ' On a failed download the method returns here, so nothing is extracted and the error
            ' text stays in Label1.
            Exit Sub
        End Try

        Dim tmppath As String = fentaVofrm.appPath & "\tmp\ezip\" + LCase(fentaVofrm.sectionscmb.SelectedItem)
        IO.Directory.CreateDirectory(tmppath)
        Dim isextracted As Boolean = extractzip1(filename)

        If isextracted = True Then
            Label1.Text = "addon installed successfully"
        Else
            Label1.Text = "Failed to install addon"
        End If


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Function UnZip(ByVal src As String)
        'Beginning of try block
        Try
            ' The section and the addon id come from the archive name split on "_"; for
            ' "video_myaddon_1.zip" the section is "video" and the id is "myaddon". A name without
            ' "_" makes the second index fail, and the Catch then returns Nothing.
            Dim section As String = Path.GetFileName(src).Split("_")(0)
            Dim addonid As String = Path.GetFileName(src).Split("_")(1)

            If Directory.Exists(tmpdir) Then
                Module2.removedir(tmpdir)
                Try
                    IO.directory.Delete(tmpdir, True)
                Catch

                End Try

            End If
            Try
                IO.Directory.CreateDirectory(tmpdir & "\extracted_files")
            Catch
            End Try
            ' The shell's folder copy would return before the zip is extracted, so Extract unpacks
            ' it in full before the copies below.
            Extract(src, tmpdir & "\extracted_files")
            Dim tmpaddonfolder = tmpdir & "\" & section
            If Directory.Exists(tmpaddonfolder) Then


                Module2.removedir(tmpaddonfolder)

            End If
            ' The addon files are expected at this fixed nested path inside the archive, under a
            ' folder named after the section.
            Dim extractedaddon As Object = apppath & "\tmp\ezip\extracted_files\usr\lib\enigma2\python\Plugins\Extensions\TeldeVik\addons\" & section
            Dim mytmpfolder As String = tmpdir & "\" & section & "\"
            IO.Directory.CreateDirectory(mytmpfolder)

            My.Computer.FileSystem.CopyDirectory(extractedaddon, mytmpfolder, True)


            ' The existing addon folder is removed first so that files dropped from the new
            ' version do not remain after the copy.
            If Directory.Exists(apppath & "\addons\" & section & "\" & addonid) Then
                Module2.removedir(apppath & "\addons\" & section & "\" & addonid)

            End If

            My.Computer.FileSystem.CopyDirectory(mytmpfolder, apppath & "\addons\" & section, True)

            Label1.Text = "Archive extracted successfully"

            ' The main form's addon list is refreshed before the section and addon are selected,
            ' so the new addon is present to select.
            fentaVofrm.getaddons()

            fentaVofrm.sectionscmb.SelectedItem = section

            fentaVofrm.addonslst.SelectedItem = addonid
            Return tmpdir


        Catch ex As Exception
            Label1.Text = ex.Message
            MsgBox(ex.Message)
            UnZip = Nothing
        End Try

    End Function

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        downloadfile()

    End Sub
End Class
