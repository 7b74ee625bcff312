Imports Xunit

<Collection("VideoSite")>
Public Class BingPagerTests
    <Fact>
    Public Sub SearchFindsTheVideoByItsWordsInAnyOrder()
        ' Words reordered and in another case still find the single video.
        Dim objFound As Bing = Assert.Single(New clsBingPager().Search("42 alpha TEST tune"))
        Assert.Equal(VideoSiteFixture.TITLE, objFound.Title)
        Assert.StartsWith(VideoSiteFixture.PREFIX & "watch?v=", objFound.URL)
        ' The stub sends RunTime in milliseconds, 25000 for the fixture's 25-second video, and it
        ' is expected shown as 0:25.
        Assert.Equal("0:25", objFound.Runtime)
        Assert.Empty(New clsBingPager().Search("tune beta"))
    End Sub
End Class
