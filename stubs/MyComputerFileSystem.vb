' Stand-in for My.Computer.FileSystem, built into the program only off Windows (see
' src/Mp3Downloader.vbproj). Under Mono, My.Computer.FileSystem.DeleteFile in its overload with
' UIOption deletes a directory of that name instead of the file; this hands the two calls that the
' program makes on to Microsoft.VisualBasic.FileIO.FileSystem, which does the work there.
Imports System.Collections.ObjectModel

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                Return New MyFileSystem
            End Get
        End Property
    End Class

    Friend Class MyFileSystem
        Public Function GetFiles(ByVal directory As String, ByVal searchType As FileIO.SearchOption, ByVal ParamArray wildcards() As String) As ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
