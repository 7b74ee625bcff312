Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class WorkingFoldersTests
    <Fact>
    Public Sub WorkingFoldersCreatesTheMissingFolders()
        ' The module's paths are shared with DownloadTests; the assembly attribute above runs all
        ' tests one at a time, so this reassignment cannot overlap another test's.
        Dim strRoot As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        modWorkingFolders.TOPROCESSPATH = Path.Combine(strRoot, "ToProcess")
        modWorkingFolders.MP3PATH = Path.Combine(strRoot, "MP3")
        modWorkingFolders.DOWNLOADPATH = Path.Combine(strRoot, "Downloads")
        ' MP3PATH exists beforehand with a file in it, to show WorkingFolders leaves an existing
        ' folder and its contents alone.
        Directory.CreateDirectory(modWorkingFolders.MP3PATH)
        File.WriteAllText(Path.Combine(modWorkingFolders.MP3PATH, "kept.txt"), "")
        modWorkingFolders.WorkingFolders()
        Assert.True(Directory.Exists(modWorkingFolders.TOPROCESSPATH))
        Assert.True(Directory.Exists(modWorkingFolders.DOWNLOADPATH))
        Assert.True(File.Exists(Path.Combine(modWorkingFolders.MP3PATH, "kept.txt")))
        Directory.Delete(strRoot, True)
    End Sub
End Class
