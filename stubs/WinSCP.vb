' A small stand-in for the WinSCP .NET assembly: only the members this program calls. It does real
' FTP by handing on to FluentFTP (FtpClient, synchronous API) on the default port 21.
Namespace WinSCP

    Public Enum Protocol
        Ftp
    End Enum

    Public Enum TransferMode
        Binary
    End Enum

    Public Class SessionOptions
        Public Property Protocol As Protocol
        Public Property HostName As String
        Public Property UserName As String
        Public Property Password As String
    End Class

    Public Class TransferOptions
        Public Property TransferMode As TransferMode
    End Class

    ''' <summary>
    ''' A result keeps the message of every failure; Check throws with them.
    ''' </summary>
    Public Class OperationResultBase
        Friend Failures As New List(Of String)

        Public ReadOnly Property IsSuccess As Boolean
            Get
                Return Failures.Count = 0
            End Get
        End Property

        Public Sub Check()
            If Not IsSuccess Then
                Throw New Exception(String.Join(Environment.NewLine, Failures))
            End If
        End Sub
    End Class

    Public Class TransferOperationResult
        Inherits OperationResultBase
    End Class

    Public Class RemovalOperationResult
        Inherits OperationResultBase
    End Class

    Public Class RemoteFileInfo
        Public Property Name As String
    End Class

    Public Class RemoteDirectoryInfo
        Public Property Files As New List(Of RemoteFileInfo)
    End Class

    Public Class FileTransferProgressEventArgs
        Inherits EventArgs
        Public Property FileName As String
        Public Property FileProgress As Double
    End Class

    Public Class Session
        Implements IDisposable
        Private client As FluentFTP.FtpClient

        Public ReadOnly Property Opened As Boolean
            Get
                Return client IsNot Nothing
            End Get
        End Property

        Public Sub Open(sessionOptions As SessionOptions)
            If client IsNot Nothing Then
                Throw New InvalidOperationException("Session is already opened")
            End If
            Dim ftp As New FluentFTP.FtpClient(sessionOptions.HostName, sessionOptions.UserName, sessionOptions.Password)
            ftp.Connect()
            client = ftp
        End Sub

        Public Sub Close()
            Connected().Dispose()
            client = Nothing
        End Sub

        ''' <summary>
        ''' Closes the session if it is open; the object is not used again.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If Opened Then Close()
        End Sub

        ''' <summary>
        ''' "folder\*" sends the folder's files and subfolders into the remote folder. Otherwise the
        ''' file or folder goes to the remote path, or under its own name into a remote path ending
        ''' in "/". Missing remote folders are created.
        ''' </summary>
        Public Function PutFiles(localPath As String, remotePath As String) As TransferOperationResult
            Dim ftp As FluentFTP.FtpClient = Connected()
            Dim result As New TransferOperationResult
            Dim source As String = LocalName(localPath)
            Try
                If IO.Path.GetFileName(source) = "*" Then
                    Dim folder As String = IO.Path.GetDirectoryName(source)
                    ' FluentFTP reports nothing for a missing local folder, so it is a failure here.
                    If Not IO.Directory.Exists(folder) Then
                        Throw New IO.DirectoryNotFoundException("Folder '" & folder & "' does not exist.")
                    End If
                    AddFailures(result, ftp.UploadDirectory(folder, remotePath, FluentFTP.FtpFolderSyncMode.Update, FluentFTP.FtpRemoteExists.Overwrite))
                Else
                    Dim target As String = remotePath
                    If target.EndsWith("/") Then
                        target = target & IO.Path.GetFileName(source.TrimEnd(IO.Path.DirectorySeparatorChar))
                    End If
                    If IO.Directory.Exists(source) Then
                        AddFailures(result, ftp.UploadDirectory(source, target, FluentFTP.FtpFolderSyncMode.Update, FluentFTP.FtpRemoteExists.Overwrite))
                    ElseIf ftp.UploadFile(source, target, FluentFTP.FtpRemoteExists.Overwrite, True) = FluentFTP.FtpStatus.Failed Then
                        result.Failures.Add("Transfer of '" & source & "' to '" & target & "' failed.")
                    End If
                End If
            Catch ex As Exception
                result.Failures.Add(ex.GetBaseException().Message)
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Downloads a remote file to a local file path, or into a local folder under its own name.
        ''' </summary>
        Public Function GetFiles(remotePath As String, localPath As String, remove As Boolean, options As TransferOptions) As TransferOperationResult
            Dim ftp As FluentFTP.FtpClient = Connected()
            Dim result As New TransferOperationResult
            Dim target As String = LocalName(localPath)
            If IO.Directory.Exists(target) OrElse target.EndsWith(IO.Path.DirectorySeparatorChar) Then
                target = IO.Path.Combine(target, IO.Path.GetFileName(remotePath))
            End If
            Try
                If ftp.DownloadFile(target, remotePath, FluentFTP.FtpLocalExists.Overwrite) = FluentFTP.FtpStatus.Failed Then
                    result.Failures.Add("Transfer of '" & remotePath & "' to '" & target & "' failed.")
                ElseIf remove Then
                    ftp.DeleteFile(remotePath)
                End If
            Catch ex As Exception
                result.Failures.Add(ex.GetBaseException().Message)
            End Try
            Return result
        End Function

        Public Function ListDirectory(path As String) As RemoteDirectoryInfo
            Dim directory As New RemoteDirectoryInfo
            For Each item As FluentFTP.FtpListItem In Connected().GetListing(path)
                directory.Files.Add(New RemoteFileInfo With {.Name = item.Name})
            Next
            Return directory
        End Function

        ''' <summary>
        ''' A folder is removed with its contents, a file on its own.
        ''' </summary>
        Public Function RemoveFiles(path As String) As RemovalOperationResult
            Dim ftp As FluentFTP.FtpClient = Connected()
            Dim result As New RemovalOperationResult
            Try
                If ftp.DirectoryExists(path) Then
                    ftp.DeleteDirectory(path)
                Else
                    ftp.DeleteFile(path)
                End If
            Catch ex As Exception
                result.Failures.Add(ex.GetBaseException().Message)
            End Try
            Return result
        End Function

        Public Function FileExists(path As String) As Boolean
            Return Connected().FileExists(path)
        End Function

        Private Function Connected() As FluentFTP.FtpClient
            If client Is Nothing Then
                Throw New InvalidOperationException("Session is not opened")
            End If
            Return client
        End Function

        Private Shared Sub AddFailures(result As OperationResultBase, transfers As List(Of FluentFTP.FtpResult))
            For Each transfer As FluentFTP.FtpResult In transfers
                If transfer.IsFailed Then
                    result.Failures.Add("Transfer of '" & transfer.LocalPath & "' failed: " & transfer.Exception?.Message)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The program writes local paths with "\"; off Windows they become "/".
        ''' </summary>
        Private Shared Function LocalName(path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class

End Namespace
