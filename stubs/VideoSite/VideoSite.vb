' Stand-in for the video search service and the video site that Mp3Downloader was written for;
' neither answers any more. It serves a folder of .mp4 files named by their titles: the SOAP Search
' operation of serviceBing.BingPortType, a watch page for each video, its bytes and its thumbnail
' (a .jpg of the same name beside the video). Start: VideoSite.exe FOLDER [PREFIX]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Public Module VideoSite
    Private ReadOnly nsSoap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly nsSearch As XNamespace = "http://schemas.microsoft.com/LiveSearch/2008/03/Search"
    Private strFolder As String
    Private strPrefix As String

    Public Sub Main(ByVal args() As String)
        Start(args(0), If(args.Length > 1, args(1), "http://127.0.0.1:8787/"))
        Console.WriteLine("Serving " & args(0) & " at " & strPrefix)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Serves the videos of strVideoFolder at strListenPrefix until the returned listener stops.
    ''' </summary>
    Public Function Start(ByVal strVideoFolder As String, ByVal strListenPrefix As String) As HttpListener
        strFolder = strVideoFolder
        strPrefix = strListenPrefix
        Dim objListener As New HttpListener
        objListener.Prefixes.Add(strPrefix)
        objListener.Start()
        Dim thrServe As New Threading.Thread(Sub() Serve(objListener))
        thrServe.IsBackground = True
        thrServe.Start()
        Return objListener
    End Function

    Private Sub Serve(ByVal objListener As HttpListener)
        Do
            Dim objContext As HttpListenerContext
            Try
                objContext = objListener.GetContext()
            Catch ex As Exception
                Exit Sub 'stopped
            End Try
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(objContext))
        Loop
    End Sub

    Private Sub Answer(ByVal objContext As HttpListenerContext)
        Dim objResponse As HttpListenerResponse = objContext.Response
        Try
            Dim strId As String = objContext.Request.QueryString("v")
            Dim strVideo As String = If(strId Is Nothing, Nothing, FindVideo(strId))
            Select Case Path.GetFileName(objContext.Request.Url.AbsolutePath)
                Case "watch"
                    If strVideo Is Nothing Then objResponse.StatusCode = 404 : Exit Select
                    Dim strStream As String = "url=" & strPrefix & "videoplayback?v=" & strId & "&type=video/mp4&itag=18,"
                    ' encoded twice, as the page readers decode it twice
                    WriteText(objResponse, "text/html", "<html><head><title>" & Path.GetFileNameWithoutExtension(strVideo) & " - YouTube</title></head><body>" & vbLf &
                              "<embed src=""player.swf"" flashvars=""fmt_stream_map=" & Uri.EscapeDataString(Uri.EscapeDataString(strStream)) & """ allowscriptaccess=""always"">" & vbLf & "</body></html>")
                Case "videoplayback"
                    SendFile(objResponse, "video/mp4", strVideo)
                Case "thumb"
                    SendFile(objResponse, "image/jpeg", If(strVideo Is Nothing, Nothing, Path.ChangeExtension(strVideo, ".jpg")))
                Case Else
                    If objContext.Request.HttpMethod <> "POST" Then objResponse.StatusCode = 404 : Exit Select
                    Dim xdocRequest As XDocument = XDocument.Load(objContext.Request.InputStream)
                    WriteText(objResponse, "text/xml; charset=utf-8", Search(xdocRequest.Descendants(nsSearch + "parameters").First()).ToString())
            End Select
        Catch ex As Exception
            objResponse.StatusCode = 500
        End Try
        objResponse.Close()
    End Sub

    ''' <summary>
    ''' Answers a SearchRequest: one VideoResult for each video whose title holds every word of the
    ''' query, when the request's Sources ask for Video.
    ''' </summary>
    Private Function Search(ByVal xParameters As XElement) As XElement
        Dim xAnswer As New XElement(nsSearch + "parameters")
        Dim lstSources = xParameters.Elements(nsSearch + "Sources").Elements(nsSearch + "SourceType").Select(Function(x) x.Value)
        If lstSources.Contains("Video") Then
            Dim lstWords = Words(CStr(xParameters.Element(nsSearch + "Query")))
            ' A video is found only when each query word, in lower case, is a whole word of its
            ' file name; a search engine such as Bing ranks pages by its own relevance and is not
            ' limited to file names.
            Dim lstFound = Directory.GetFiles(strFolder, "*.mp4").OrderBy(Function(f) f).Where(Function(f) Not lstWords.Except(Words(Path.GetFileNameWithoutExtension(f))).Any()).ToList()
            Dim xVideo As XElement = xParameters.Element(nsSearch + "Video")
            Dim intOffset As Integer = If(CType(xVideo?.Element(nsSearch + "Offset"), Integer?), 0)
            Dim intCount As Integer = If(CType(xVideo?.Element(nsSearch + "Count"), Integer?), lstFound.Count)
            Dim xResults As New XElement(nsSearch + "Results")
            For Each strVideo As String In lstFound.Skip(intOffset).Take(intCount)
                Dim strId As String = VideoId(strVideo)
                Using objTags As TagLib.File = TagLib.File.Create(strVideo)
                    xResults.Add(New XElement(nsSearch + "VideoResult",
                        New XElement(nsSearch + "Title", Path.GetFileNameWithoutExtension(strVideo)),
                        New XElement(nsSearch + "PlayUrl", strPrefix & "watch?v=" & strId),
                        New XElement(nsSearch + "RunTime", CUInt(objTags.Properties.Duration.TotalMilliseconds)),
                        New XElement(nsSearch + "StaticThumbnail", New XElement(nsSearch + "Url", strPrefix & "thumb?v=" & strId))))
                End Using
            Next
            xAnswer.Add(New XElement(nsSearch + "Video", New XElement(nsSearch + "Total", lstFound.Count), New XElement(nsSearch + "Offset", intOffset), xResults))
        End If
        Return New XElement(nsSoap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", nsSoap),
            New XElement(nsSoap + "Body", New XElement(nsSearch + "SearchResponse", xAnswer)))
    End Function

    Private Function Words(ByVal strText As String) As List(Of String)
        Return Regex.Matches(If(strText, ""), "[\p{L}\p{N}]+").Cast(Of Match)().Select(Function(m) m.Value.ToLowerInvariant()).ToList()
    End Function

    ''' <summary>
    ''' A video's id is its title's UTF-8 bytes in hex: letters and digits only, as the page
    ''' readers' id pattern wants.
    ''' </summary>
    Private Function VideoId(ByVal strVideo As String) As String
        ' Ids here are the whole title in hex and grow with it: the 18-character test title gives
        ' 36 characters, unlike YouTube video ids, which are eleven characters long.
        Return BitConverter.ToString(Encoding.UTF8.GetBytes(Path.GetFileNameWithoutExtension(strVideo))).Replace("-", "")
    End Function

    Private Function FindVideo(ByVal strId As String) As String
        Return Directory.GetFiles(strFolder, "*.mp4").FirstOrDefault(Function(f) VideoId(f) = strId)
    End Function

    Private Sub SendFile(ByVal objResponse As HttpListenerResponse, ByVal strType As String, ByVal strFile As String)
        If strFile Is Nothing OrElse Not File.Exists(strFile) Then objResponse.StatusCode = 404 : Exit Sub
        objResponse.ContentType = strType
        Using objFile As FileStream = File.OpenRead(strFile)
            objResponse.ContentLength64 = objFile.Length
            objFile.CopyTo(objResponse.OutputStream)
        End Using
    End Sub

    Private Sub WriteText(ByVal objResponse As HttpListenerResponse, ByVal strType As String, ByVal strText As String)
        Dim bytText As Byte() = Encoding.UTF8.GetBytes(strText)
        objResponse.ContentType = strType
        objResponse.ContentLength64 = bytText.Length
        objResponse.OutputStream.Write(bytText, 0, bytText.Length)
    End Sub
End Module
