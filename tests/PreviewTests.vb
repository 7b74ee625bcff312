Imports System.Net
Imports Xunit

<Collection("VideoSite")>
Public Class PreviewTests
    <Fact>
    Public Sub PreviewFindsTheStubsVideoLink()
        ' The preview reads its link from this module field, as the main window sets it on a pick.
        SourcePreviewLink = New clsBingPager().Search(VideoSiteFixture.TITLE)(0).URL
        Dim strId As String = SourcePreviewLink.Substring(SourcePreviewLink.IndexOf("v=") + 2)
        Dim objPreviewFile As New clsGetPreviewFile
        ' The thumbnail is expected on YouTube's image host, built from the id alone rather than
        ' from the stub's thumb path.
        Assert.Equal("http://img.youtube.com/vi/" & strId & "/0.jpg", objPreviewFile.ProcessInitialLink())
        Assert.Equal("MP4", objPreviewFile._SelectedFormat)
        ' The stub's stream entry is expected decoded twice and cut before its itag part.
        Assert.Equal(VideoSiteFixture.PREFIX & "videoplayback?v=" & strId & "&type=video/mp4", objPreviewFile._DownloadLink)
        Assert.Equal("TestTuneAlpha42", objPreviewFile._FileFormattedTitle)

        ' a second page read by the same object gives its own link, from any number of links
        Using New PageServer(PageServer.ManyLinks("http://127.0.0.1:8788/other&type=video/mp4"))
            SourcePreviewLink = PageServer.URL
            objPreviewFile.ProcessInitialLink()
        End Using
        Assert.Equal("http://127.0.0.1:8788/other&type=video/mp4", objPreviewFile._DownloadLink)
    End Sub

    <Fact>
    Public Sub PreviewOfALinkWithNoVideoIdOrNoPageFails()
        ' With no v= the preview answers Image Not Found; with an id no file has, the stub's 404
        ' is expected to surface as a WebException.
        SourcePreviewLink = VideoSiteFixture.PREFIX & "watch"
        Assert.Equal("Image Not Found", New clsGetPreviewFile().ProcessInitialLink())
        SourcePreviewLink = VideoSiteFixture.PREFIX & "watch?v=00"
        Assert.Throws(Of WebException)(Function() New clsGetPreviewFile().ProcessInitialLink())
    End Sub
End Class
