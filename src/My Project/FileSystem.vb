Namespace My
    ' Mono's My.Computer.FileSystem mishandles some file overloads, so My.Computer.FileSystem
    ' comes from the stand-in in stubs/ instead of the framework's.
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New Global.Microsoft.VisualBasic.MyServices.StandIn.FileSystemProxy()
    End Class
End Namespace
