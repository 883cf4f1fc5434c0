' Stand-in for My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption) under Mono. Mono's
' Visual Basic run-time throws DirectoryNotFoundException there for a file that exists. There is no
' recycle bin to send the file to here, so it is removed.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem() As FileSystemStandIn
            Get
                Return New FileSystemStandIn
            End Get
        End Property
    End Class

    Friend Class FileSystemStandIn
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            IO.File.Delete(file)
        End Sub
    End Class
End Namespace
