' A small stand-in for the Windows shell's COM library (Shell32): Shell.NameSpace, Folder.Items and
' Folder.CopyHere, enough to copy the items of a zip file's folder into a folder, which extracts the
' zip there by handing on to DotNetZip.
Namespace Shell32

    Public Class Shell
        Public Function [NameSpace](path As Object) As Folder
            Return New Folder(CStr(path).Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly path As String

        Friend Sub New(path As String)
            Me.path = path
        End Sub

        Public Function Items() As FolderItems
            Return New FolderItems(path)
        End Function

        ''' <summary>
        ''' The items are those of a zip file's folder: the zip is extracted into this folder,
        ''' overwriting what is there. The options (the shell's dialog flags) have nothing to do here.
        ''' </summary>
        Public Sub CopyHere(items As FolderItems, Optional options As Object = Nothing)
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(items.Path)
                zip.ExtractAll(path, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            End Using
        End Sub
    End Class

    Public Class FolderItems
        Friend ReadOnly Path As String

        Friend Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

End Namespace
