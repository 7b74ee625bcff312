Imports Xunit

<Collection("VideoSite")>
Public Class PreviewTests
    <Fact>
    Public Sub PreviewFindsTheStubsVideoLink()
        SourcePreviewLink = New clsBingPager().Search(VideoSiteFixture.TITLE)(0).URL
        Dim strId As String = SourcePreviewLink.Substring(SourcePreviewLink.IndexOf("v=") + 2)
        Dim objPreviewFile As New clsGetPreviewFile
        Assert.Equal("http://img.youtube.com/vi/" & strId & "/0.jpg", objPreviewFile.ProcessInitialLink())
        Assert.Equal("MP4", objPreviewFile._SelectedFormat)
        Assert.Equal(VideoSiteFixture.PREFIX & "videoplayback?v=" & strId & "&type=video/mp4", objPreviewFile._DownloadLink)
        Assert.Equal("TestTuneAlpha42", objPreviewFile._FileFormattedTitle)
    End Sub

    <Fact>
    Public Sub PreviewOfALinkWithNoVideoIdFindsNoImage()
        SourcePreviewLink = VideoSiteFixture.PREFIX & "watch"
        Assert.Equal("Image Not Found", New clsGetPreviewFile().ProcessInitialLink())
    End Sub
End Class
