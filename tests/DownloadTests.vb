Imports System.IO
Imports Xunit

''' <summary>
''' A queued video, fetched and converted as the main window's workers run it, with the working
''' folders in a temporary folder and FFMPEGPATH holding ffmpeg.exe, a link to Debian's ffmpeg.
''' </summary>
<Collection("VideoSite")>
Public Class DownloadTests
    Implements IDisposable
    Private Const MP3TITLE As String = "TestTuneAlpha42"
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own random root, which
    ''' Dispose deletes with all it holds.
    ''' </summary>
    Private ReadOnly strRoot As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        ' The module's public paths point into that root, so no test touches the user's My Music;
        ' they stay set after the test for whatever runs next.
        modWorkingFolders.TOPROCESSPATH = Path.Combine(strRoot, "ToProcess")
        modWorkingFolders.MP3PATH = Path.Combine(strRoot, "MP3")
        modWorkingFolders.DOWNLOADPATH = Path.Combine(strRoot, "Downloads")
        modWorkingFolders.FFMPEGPATH = Path.Combine(strRoot, "ffmpeg")
        Directory.CreateDirectory(modWorkingFolders.FFMPEGPATH)
        ' WaitForExit makes the ffmpeg.exe link exist before a test runs; the three working
        ' folders themselves are not created here.
        Process.Start("ln", "-s /usr/bin/ffmpeg """ & Path.Combine(modWorkingFolders.FFMPEGPATH, "ffmpeg.exe") & """").WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(strRoot, True)
    End Sub

    ''' <summary>
    ''' Runs the main window's two worker steps in order on the test thread; the video path reaches
    ''' the conversion only through SourceFileToConvert, left in modPropertyPasser by the download
    ''' step.
    ''' </summary>
    Private Sub DownloadAndConvert()
        Dim objGetMP3 As New GetMP3
        objGetMP3.ProcessInitialLink(New clsBingPager().Search(VideoSiteFixture.TITLE)(0).URL)
        Dim objConvert As New clsConvertToMP3
        objConvert.ConvertToMP3(SourceFileToConvert)
    End Sub

    <Fact>
    Public Sub QueuedVideoBecomesATaggedMP3()
        DownloadAndConvert()
        Using objTags As TagLib.File = TagLib.File.Create(Path.Combine(modWorkingFolders.DOWNLOADPATH, MP3TITLE & ".mp3"))
            Assert.Equal(MP3TITLE, objTags.Tag.Title)
            Assert.Equal({MP3TITLE}, objTags.Tag.Performers)
            Assert.Equal(MP3TITLE, objTags.Tag.Album)
            Assert.Equal(2012UI, objTags.Tag.Year)
            Assert.Equal(TagLib.PictureType.FrontCover, Assert.Single(objTags.Tag.Pictures).Type)
        End Using
        Assert.Empty(Directory.GetFiles(modWorkingFolders.TOPROCESSPATH))
    End Sub

    <Fact>
    Public Sub ConvertingBesideAnMP3OfTheSameNameKeepsIt()
        ' The constructor makes no working folders, so DOWNLOADPATH is created here before the
        ' first MP3 is written.
        Directory.CreateDirectory(modWorkingFolders.DOWNLOADPATH)
        File.WriteAllText(Path.Combine(modWorkingFolders.DOWNLOADPATH, MP3TITLE & ".mp3"), "first")
        DownloadAndConvert()
        Assert.Equal("first", File.ReadAllText(Path.Combine(modWorkingFolders.DOWNLOADPATH, MP3TITLE & ".mp3")))
        Dim strSecond As String = Assert.Single(Directory.GetFiles(modWorkingFolders.DOWNLOADPATH), Function(f) Not f.EndsWith(MP3TITLE & ".mp3"))
        ' The new MP3 is expected beside the kept one, named by the title plus six digits.
        Assert.Matches("^" & MP3TITLE & "\d{6}\.mp3$", Path.GetFileName(strSecond))
    End Sub

    <Fact>
    Public Sub ASecondPageFetchedByTheSameObjectDownloadsItsOwnLink()
        Dim strVideo As String = New clsBingPager().Search(VideoSiteFixture.TITLE)(0).URL
        ' The stub reads only the videoplayback path and the v value, so this link, PREFIX
        ' videoplayback?v=ID&other=1&type=video/mp4, fetches the same video yet differs from the
        ' first page's link.
        Dim strOther As String = strVideo.Replace("watch", "videoplayback") & "&other=1&type=video/mp4"
        Dim objGetMP3 As New GetMP3
        objGetMP3.ProcessInitialLink(strVideo)
        Using New PageServer(PageServer.ManyLinks(strOther))
            objGetMP3.ProcessInitialLink(PageServer.URL)
        End Using
        ' The second page's link is expected to replace the one kept from the first call, and the
        ' file is named from the title Many Links without its space, plus MP4.
        Assert.Equal(strOther, objGetMP3._DownloadLink)
        Assert.True(File.Exists(Path.Combine(modWorkingFolders.TOPROCESSPATH, "ManyLinks.MP4")))
    End Sub
End Class
