' Deletes every file under the to-process folder, including files in subfolders, permanently and
' without the recycle bin; the folders themselves are kept.
Imports System.IO
Imports System.Collections.ObjectModel

Public Class clsCleanUPSourceFiles
    Private directorytoClean As String

    Public Sub New()
        directorytoClean = modWorkingFolders.TOPROCESSPATH
    End Sub

    Public Sub CleanSourceFolder()
        Try
            Dim folderToClean As String = modWorkingFolders.TOPROCESSPATH
            Dim fileList As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(folderToClean, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            For Each File As String In fileList
                My.Computer.FileSystem.DeleteFile(File, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Next
        Catch ex As Exception
            ' A failure shows its message and ends the loop, so files deleted before it stay gone
            ' and the later ones remain.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
