' Turns a video in the to-process folder into a tagged MP3 by running ffmpeg twice and TagLib
' once, then empties that folder. ConvertToMP3 converts the video, moves the MP3 into the download
' folder, stores its path in modPropertyPasser.MP3FinalPath and calls screenshot. Screenshot grabs
' a cover frame and calls TagMP3, which tags the file and calls CleanSourceFiles. Each step calls
' the next only at the end of its Try block, so an error shows a message box and stops the chain
' at that step.
Imports System.ComponentModel
Public Class clsConvertToMP3

    Private mp3FileName As String

    Public Property _mp3FileName() As String
        Get
            Return mp3FileName
        End Get
        Set(ByVal value As String)
            mp3FileName = value
        End Set
    End Property


    Public WithEvents Backgroundworker1 As New BackgroundWorker

    Private Sub startBackgroundTask()
        Backgroundworker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Backgroundworker1.DoWork
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Backgroundworker1.RunWorkerCompleted
    End Sub

    Private _TagLibSourceMP3Title As String

    Public Property TagLibSourceMP3() As String
        Get
            Return _TagLibSourceMP3Title
        End Get
        Set(ByVal value As String)
            _TagLibSourceMP3Title = value
        End Set
    End Property

    Private _TagLibSourceImage As String

    Public Property TagLibSourceImage() As String
        Get
            Return _TagLibSourceImage
        End Get
        Set(ByVal value As String)
            _TagLibSourceImage = value
        End Set
    End Property

    Public Sub ConvertToMP3(ByVal strFileToConvertMP3 As String)
        Try
            Dim strSourceFileName As String = strFileToConvertMP3
            Dim strSourcePath As String = System.IO.Path.Combine(modWorkingFolders.TOPROCESSPATH, strSourceFileName)
            Dim conv As String
            Dim strTargetPath As String
            Dim strNewMP3FileName As String
            Dim newTime As String

            ' Replace is case-sensitive here, so "Tune.MP4" becomes "Tune", but "tune.mp4" keeps
            ' its extension and later yields "tune.mp4.mp3".
            strSourceFileName = Replace(strSourceFileName, ".MP4", "")

            If System.IO.File.Exists(System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3")) Then
                ' The Now format gives day, minutes and seconds. For example, the 14th at 10:05:09
                ' gives "140509", so "Tune" becomes "Tune140509" when Tune.mp3 already exists in
                ' the download folder.
                newTime = Format(Now, "ddmmss")
                strSourceFileName = strSourceFileName & newTime
            End If

            ' The tag title is taken here, before the second suffix check, so a name extended
            ' below does not reach the tags.
            _TagLibSourceMP3Title = strSourceFileName

            strNewMP3FileName = System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName + ".mp3")
            If System.IO.File.Exists(System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3")) Then
                Dim newnewTime As String
                newnewTime = Format(Now, "ddmmss")
                strSourceFileName = strSourceFileName & newnewTime
                strNewMP3FileName = System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName & ".mp3")
            End If


            conv = " -i " & Chr(34) & strSourcePath & Chr(34) & " " & Chr(34) & strNewMP3FileName & Chr(34)

            ' ffmpeg is given no overwrite flag, so a leftover file of the same name in the MP3
            ' folder is removed first.
            If System.IO.File.Exists(System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName + ".mp3")) Then
                System.IO.File.Delete(System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName + ".mp3"))
            End If

            Dim processMP3 As New Process
            processMP3.StartInfo.FileName = System.IO.Path.Combine(modWorkingFolders.FFMPEGPATH, "ffmpeg.exe")
            processMP3.StartInfo.Arguments = conv
            processMP3.StartInfo.UseShellExecute = False
            processMP3.StartInfo.CreateNoWindow = True
            processMP3.StartInfo.RedirectStandardOutput = False
            processMP3.Start()

            ' Blocks until ffmpeg ends. Its exit code is not read, so a failed conversion shows up
            ' only when File.Move below finds no file and throws.
            processMP3.WaitForExit()
            processMP3.Close()

            ' File.Move throws if the target already exists, so an older download with the same
            ' name is deleted first.
            If System.IO.File.Exists(System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3")) Then
                System.IO.File.Delete(System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3"))
            End If
            System.IO.File.Move(System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName + ".mp3"), System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3"))

            strTargetPath = System.IO.Path.Combine(modWorkingFolders.DOWNLOADPATH, strSourceFileName + ".mp3")

            'Store Final Path to MP3 for later file transfer
            modPropertyPasser.MP3FinalPath = strTargetPath

            'Call Screen shot function
            screenshot(strSourcePath)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' ConvertToMP3 passes the full source path here. Path.Combine returns its second argument
    ''' unchanged when that argument is rooted, and in that case the JPEG is written beside the
    ''' source file under its name plus ".jpg".
    ''' </summary>
    Public Sub screenshot(ByVal strFileToConvertMP3 As String)
        Try
            Dim strSourceFileName As String = strFileToConvertMP3
            Dim strSourcePath As String = System.IO.Path.Combine(modWorkingFolders.TOPROCESSPATH, strSourceFileName)
            ' Seeks to 21 seconds and saves one frame scaled to 300x300. A video shorter than that
            ' yields no image, so TagMP3 fails to load it and cleanup is skipped.
            Dim strFrameOptions As String = " -ss 0:00:21.000 -vframes 1 -s 300x300 "
            Dim strNewJpegFileName As String
            Dim screen As String

            strNewJpegFileName = System.IO.Path.Combine(modWorkingFolders.MP3PATH, strSourceFileName & ".jpg")
            screen = " -i " & Chr(34) & (strSourcePath & Chr(34) & strFrameOptions & Chr(34) & strNewJpegFileName & Chr(34))

            Dim processScreenShot As New Process
            processScreenShot.StartInfo.FileName = System.IO.Path.Combine(modWorkingFolders.FFMPEGPATH, "ffmpeg.exe")
            processScreenShot.StartInfo.Arguments = screen
            processScreenShot.StartInfo.UseShellExecute = False
            processScreenShot.StartInfo.CreateNoWindow = True
            processScreenShot.StartInfo.RedirectStandardOutput = False
            processScreenShot.Start()
            processScreenShot.WaitForExit()
            processScreenShot.Close()

            'Store Final Path to Image for later tagging and filetransfer
            _TagLibSourceImage = strNewJpegFileName

            TagMP3()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TagMP3()

        Try
            ' These are shared TagLib settings, so every later save in the process also writes
            ' ID3v2.3, whatever version the file had before.
            TagLib.Id3v2.Tag.DefaultVersion = 3
            TagLib.Id3v2.Tag.ForceDefaultVersion = True

            ' The file comes from the module path that ConvertToMP3 sets, not from a parameter, so
            ' calling screenshot on its own tags whichever file was stored last.
            Dim f As TagLib.File = TagLib.File.Create(modPropertyPasser.MP3FinalPath)
            Dim pic As TagLib.Picture = TagLib.Picture.CreateFromPath(_TagLibSourceImage)
            Dim pictureFrame As TagLib.Id3v2.AttachedPictureFrame = New TagLib.Id3v2.AttachedPictureFrame(pic)

            pictureFrame.MimeType = "image/jpeg"
            pictureFrame.Type = TagLib.PictureType.FrontCover

            Dim bin As TagLib.IPicture() = {pictureFrame}
            f.Tag.Pictures = bin
            f.Tag.Title = _TagLibSourceMP3Title
            f.Tag.Performers = New String() {_TagLibSourceMP3Title}
            f.Tag.Album = _TagLibSourceMP3Title
            f.Tag.Year = 2012
            f.Tag.AlbumArtists = New String() {_TagLibSourceMP3Title}
            f.Save()

            ' Runs only after Save succeeds, so a tagging error leaves the source files in place.
            CleanSourceFiles()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub CleanSourceFiles()
        Try
            Dim cleanFiles As New clsCleanUPSourceFiles
            cleanFiles.CleanSourceFolder()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
