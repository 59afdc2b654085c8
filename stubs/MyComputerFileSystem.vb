' Stand-in for My.Computer.FileSystem: Mono's DeleteFile(file, UIOption, RecycleOption) calls
' DeleteDirectory and fails, so this one member deletes the file itself; the other members the
' program calls hand on to the real Microsoft.VisualBasic.FileIO.FileSystem.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New FileSystemStandIn
    End Class

    Friend Class FileSystemStandIn
        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return FileIO.FileSystem.DirectoryExists(directory)
        End Function

        Public Sub CreateDirectory(ByVal directory As String)
            FileIO.FileSystem.CreateDirectory(directory)
        End Sub

        Public Function GetFiles(ByVal directory As String, ByVal searchType As FileIO.SearchOption, ByVal ParamArray wildcards() As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            System.IO.File.Delete(file)
        End Sub
    End Class
End Namespace
