''' <summary>
''' Searches videos through the serviceBing client, at the endpoint that App.config names.
''' </summary>
Public Class clsBingPager
    ''' <summary>
    ''' Returns one Bing for each video found for strQuery, its runtime as minutes:seconds. Errors
    ''' are left to the caller.
    ''' </summary>
    Public Function Search(ByVal strQuery As String) As List(Of Bing)
        Dim lstFound As New List(Of Bing)
        Dim objClient As New serviceBing.BingPortTypeClient
        Dim objRequest As New serviceBing.SearchRequest
        objRequest.Query = strQuery
        objRequest.Sources = {serviceBing.SourceType.Video}
        objRequest.Video = New serviceBing.VideoRequest
        Dim objResponse As serviceBing.SearchResponse = objClient.Search(objRequest)
        objClient.Close()
        If objResponse.Video IsNot Nothing AndAlso objResponse.Video.Results IsNot Nothing Then
            For Each objVideo As serviceBing.VideoResult In objResponse.Video.Results
                Dim tsRunTime As TimeSpan = TimeSpan.FromMilliseconds(objVideo.RunTime)
                lstFound.Add(New Bing(objVideo.Title, objVideo.PlayUrl, objVideo.StaticThumbnail.Url, String.Format("{0}:{1:00}", Math.Floor(tsRunTime.TotalMinutes), tsRunTime.Seconds)))
            Next
        End If
        Return lstFound
    End Function
End Class
