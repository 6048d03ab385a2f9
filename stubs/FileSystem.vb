' Stand-in for My.Computer.FileSystem (Microsoft.VisualBasic's FileSystemProxy), written for
' ObdeRa from its callers. Mono's proxy sends DeleteFile(file, showUI, recycle) and
' CopyFile(source, destination, showUI, onUserCancel) to its directory methods, which throw
' DirectoryNotFoundException for any file. Each member here forwards to FileIO.FileSystem, as
' the .NET proxy does. The program builds paths with "\" and runs without MONO_IOMAP, so a
' folder's files and folders are entries beside it named with the folder's path, a backslash
' and their own name: DeleteDirectory with DeleteAllContents removes those entries too, with or
' without the trailing backslash the program often gives the folder's path.
Imports Microsoft.VisualBasic.FileIO
Imports IOSystem = Microsoft.VisualBasic.FileIO.FileSystem

Namespace Microsoft.VisualBasic.MyServices.StandIn
    Public NotInheritable Class FileSystemProxy
        Public Function FileExists(file As String) As Boolean
            Return IOSystem.FileExists(file)
        End Function
        Public Function DirectoryExists(directory As String) As Boolean
            Return IOSystem.DirectoryExists(directory)
        End Function
        Public Function GetFileInfo(file As String) As IO.FileInfo
            Return IOSystem.GetFileInfo(file)
        End Function
        Public Sub CreateDirectory(directory As String)
            IOSystem.CreateDirectory(directory)
        End Sub
        Public Sub DeleteDirectory(directory As String, onDirectoryNotEmpty As DeleteDirectoryOption)
            IOSystem.DeleteDirectory(directory, onDirectoryNotEmpty)
            If onDirectoryNotEmpty = DeleteDirectoryOption.DeleteAllContents Then
                Dim folder As String = IO.Path.GetFullPath(directory).TrimEnd("\"c)
                For Each entry As String In IO.Directory.GetFileSystemEntries(IO.Path.GetDirectoryName(folder))
                    If Not entry.StartsWith(folder & "\") Then Continue For
                    If IOSystem.DirectoryExists(entry) Then IOSystem.DeleteDirectory(entry, onDirectoryNotEmpty) Else IOSystem.DeleteFile(entry)
                Next
            End If
        End Sub
        Public Sub WriteAllText(file As String, text As String, append As Boolean)
            IOSystem.WriteAllText(file, text, append)
        End Sub
        Public Sub CopyFile(sourceFileName As String, destinationFileName As String, Optional overwrite As Boolean = False)
            IOSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub
        Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As UIOption, onUserCancel As UICancelOption)
            IOSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub
        Public Sub MoveFile(sourceFileName As String, destinationFileName As String, overwrite As Boolean)
            IOSystem.MoveFile(sourceFileName, destinationFileName, overwrite)
        End Sub
        Public Sub DeleteFile(file As String)
            IOSystem.DeleteFile(file)
        End Sub
        Public Sub DeleteFile(file As String, showUI As UIOption, recycle As RecycleOption, Optional onUserCancel As UICancelOption = UICancelOption.ThrowException)
            IOSystem.DeleteFile(file, showUI, recycle, onUserCancel)
        End Sub
    End Class
End Namespace
