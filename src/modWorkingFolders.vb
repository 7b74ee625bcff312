Imports System.IO

''' <summary>
''' The program's working folders. They sit together in one Mp3Downloader folder under the user's
''' My Music; each path is set where it is declared, so a caller can point it elsewhere.
''' </summary>
Public Module modWorkingFolders
    Private WORKINGPATH As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "Mp3Downloader")
    'downloaded videos wait here
    Public TOPROCESSPATH As String = Path.Combine(WORKINGPATH, "ToProcess")
    'ffmpeg writes the MP3 here
    Public MP3PATH As String = Path.Combine(WORKINGPATH, "MP3")
    'the finished MP3s
    Public DOWNLOADPATH As String = Path.Combine(WORKINGPATH, "Downloads")
    'the folder that holds ffmpeg.exe: the program's own folder
    Public FFMPEGPATH As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Creates those of the working folders that are missing; the ones there stay as they are.
    ''' </summary>
    Public Sub WorkingFolders()
        For Each strFolder As String In {TOPROCESSPATH, MP3PATH, DOWNLOADPATH}
            Directory.CreateDirectory(strFolder)
        Next
    End Sub
End Module
