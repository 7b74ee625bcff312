Imports System.Net
Imports System.Text.RegularExpressions
Imports System.IO


Public Class GetMP3
    '-----------------------------------------------------------------------------------------
    'property changed event to fire when the download link is ready
    '-----------------------------------------------------------------------------------------
    Implements System.ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#Region "private variables"
    '-----------------------------------------------------------------------------------------
    'private variables
    '-----------------------------------------------------------------------------------------
    Private allCodeToParse As String
    Private DisplaySelectedThumb As String
    Private FileFormattedTitle As String
    Private NonFormattedTitle As String

    ''' <summary>
    ''' FindEachLink clears these lists first, so they hold only the links and formats of the
    ''' last page read.
    ''' </summary>
    Private linksFound As New List(Of String)     'raw links as found
    Private linksFoundCleaned As New List(Of String)  'cleaned tidy link
    Private FormatsFound As New List(Of String)  'extensions found
#End Region

#Region "public properties"
    '-----------------------------------------------------------------------------------------
    'public properties
    '-----------------------------------------------------------------------------------------
    Public propSelectedFormat As String
    Public propDownloadLink As String
#End Region

#Region "Get Thumbnail & Main Page"

    ''' <summary>
    ''' With no return type this returns Object. It holds the thumbnail URL, "Image Not Found" or
    ''' "Error Getting Source File", and callers can only tell them apart by comparing the text.
    ''' </summary>
    Public Function ProcessInitialLink(ByVal strInitialLink As String)
        Try

            'if we are here, we can assume that the user has copied the ytcode from the users url paste box
            'so check what site we are dealing with, and create a folder for our working files.
            'we dont really need to do a lot of this, but it helps some users (daft ones)
            Call WorkingFolders()

            Dim strYouTubeThumb As String = "http://img.youtube.com/vi/"
            ' This takes the id after "v=", "v/" or "youtu.be/". Example: "watch?v=abc_12-3&t=5"
            ' gives "abc_12-3", and the match stops at the first character outside letters,
            ' digits, "-" and "_".
            Dim rxCleanYoutubeCode As New Regex("(?<=v(\=|\/))([-a-zA-Z0-9_]+)|(?<=youtu\.be\/)([-a-zA-Z0-9_]+)")
            Dim matchCode As Match = rxCleanYoutubeCode.Match(strInitialLink)

            'get clean code from a youtube url
            If matchCode.Success Then
                _DisplaySelectedThumb = strYouTubeThumb & matchCode.Value & "/0.jpg" 'load the high quality version (LQ is 1.jpg)
                _allCodeToParse = strInitialLink
                ' readHtmlPage passes its errors on, so a page that could not be read returns
                ' "Error Getting Source File" from the Catch below.
                Call readHtmlPage(_allCodeToParse)
                ProcessInitialLink = _DisplaySelectedThumb

            Else 'could not find a correct code
                ProcessInitialLink = "Image Not Found"
            End If

        Catch ex As Exception
            Return "Error Getting Source File"
        End Try

    End Function

#Region "Read Html Page Data"

    '=========================================================================================================================
    'store all the code we need to parse for later use
    '--------------------------------------------------------------------------------------------------
    Public Property _allCodeToParse() As String
        Get
            Return allCodeToParse
        End Get
        Set(ByVal value As String)
            allCodeToParse = value
        End Set
    End Property
    '=========================================================================================================================
    'thumbnail url of the selected video
    '=========================================================================================================================
    Public Property _DisplaySelectedThumb() As String
        Get
            Return DisplaySelectedThumb
        End Get
        Set(ByVal Value As String)
            DisplaySelectedThumb = Value
        End Set
    End Property
    Public Function readHtmlPage(ByVal strAllCodeToParseASString As String) As String


        Try

            '             create new string for evaluation ~ 
            Dim strProcessedTitle As String
            Dim strYouTubeCompleteURL As String = strAllCodeToParseASString

            'get webpage title dispose and close webclient ~
            Dim webRequest As WebRequest = WebRequest.Create(strYouTubeCompleteURL)

            'must do this - some sites behave differently depending what browser we emulate
            CType(webRequest, HttpWebRequest).UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 5.1; en-US; rv:1.9.1.38) Gecko/20101203 Firefox/3.6.13 (.NET CLR 3.5.26529)"

            Dim webResponse As WebResponse = webRequest.GetResponse()

            'read everything from the webbrowser
            Dim strYTExamineCode As String
            Using strmReader As New StreamReader(webResponse.GetResponseStream())
                strYTExamineCode = strmReader.ReadToEnd()
                strmReader.Close()
            End Using

            'html pattern to match 
            Dim rxPageTitle As New Regex("(?s)(<title>)(.*?)(</title>)", RegexOptions.None)
            Dim mchPageTitle As Match = rxPageTitle.Match(strYTExamineCode)
            Dim strPageTitle As String = mchPageTitle.Groups(2).Value

            'First title line format to evaluate and set
            strProcessedTitle = strPageTitle

            'replace illegal chars to create a title for the file
            Dim rxCleanForFilename As Regex = New Regex("(\W)")

            'limit the length to 70 chars
            Dim arbitraryLimit As Integer = 70 'if the string is really long it looks untidy in the textbox
            ' \W removes spaces and punctuation but keeps letters, digits and underscores. In .NET
            ' that includes non-ASCII letters.
            strProcessedTitle = rxCleanForFilename.Replace(strProcessedTitle, "")
            If strProcessedTitle.Length > arbitraryLimit Then
                strProcessedTitle = strProcessedTitle.Substring(0, arbitraryLimit)
            End If

            'lets at least create a filname ( < 6)
            If strProcessedTitle.Length > 6 Then
                _FileFormattedTitle = Regex.Replace(strProcessedTitle, "YouTube", "")
            End If

            'raw title set and exposed
            _NonFormattedTitle = strPageTitle

            'decode the source found, this bit is very important
            Dim objSourceDeCoder As New clsURLDecode
            ' The link patterns in FindEachLink look for literal "url=http" and "&itag=", so the
            ' page text must reach them in decoded form.
            strYTExamineCode = objSourceDeCoder.DecodeString(strYTExamineCode)

            'again
            strYTExamineCode = objSourceDeCoder.DecodeString(strYTExamineCode)

            'match pattern of data that contians our links ~ 
            Dim rxSourcePattern As New Regex("(flashvars=).*(allowscriptaccess)", RegexOptions.None)
            Dim SourceMatch As Match = rxSourcePattern.Match(strYTExamineCode)

            Call FindEachLink(strYTExamineCode)

            'store value elsewhere so we can grab link for file name to convert
            MP3FileNameFromSource = SourceMatch.ToString()

            'return the value of the url link
            readHtmlPage = SourceMatch.ToString

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Process Song Source and get link"

    '-----------------------------------------------------------------------------------------
    'friendly file name ~
    '-----------------------------------------------------------------------------------------
    Public Property _FileFormattedTitle() As String
        Get
            Return FileFormattedTitle
        End Get
        Set(ByVal Value As String)
            FileFormattedTitle = Value
        End Set
    End Property

    '-----------------------------------------------------------------------------------------
    'raw us ascii title we can name entry in listbox ~
    '-----------------------------------------------------------------------------------------
    Public Property _NonFormattedTitle() As String
        Get
            Return NonFormattedTitle
        End Get
        Set(ByVal Value As String)
            NonFormattedTitle = Value
        End Set
    End Property

    '-----------------------------------------------------------------------------------------
    'look at each link and evaluate which filetype we find ~
    '-----------------------------------------------------------------------------------------

    Private Sub AddCleanedLinks(ByVal strCleanURL As String) 'cleaned url
        linksFoundCleaned.Add(strCleanURL)
    End Sub

    Private Function FindEachLink(ByVal strInputHtml As String) As String
        Try

            ' The array is sized below to the matches.
            Dim arrStringLinks() As String

            'match for muddy link, pull out each one that matches our pat and store into our array
            Dim rxSplitHtmlGetEachLink As New Regex("url=http.+?&itag=\d+,")
            Dim rxSplitHtmlGetEachLinkMatch As MatchCollection = rxSplitHtmlGetEachLink.Matches(strInputHtml) 'find all matches
            ReDim arrStringLinks(rxSplitHtmlGetEachLinkMatch.Count - 1)

            'only this page's links and formats are picked from
            linksFound.Clear()
            linksFoundCleaned.Clear()
            FormatsFound.Clear()

            'fill our media array
            For counter As Integer = 0 To rxSplitHtmlGetEachLinkMatch.Count - 1
                ' Regex.Replace removes every "url=" in the match, not only the leading one.
                arrStringLinks(counter) = rxSplitHtmlGetEachLinkMatch.Item(counter).Value
                arrStringLinks(counter) = Regex.Replace(arrStringLinks(counter), "url=", "") 'cleanup part 1
                linksFound.Add(arrStringLinks(counter))
            Next


            'evaluates whats in the list here should be at least 1 or 0 if not 
            'this will be stored in the listbox, if we still have ything at this juncture then..let the farce begin
            Dim rxFindAllFormatsStrings As New Regex("&itag=\d+|""&itag=\d+|""&itag=\d+,|&itag=\d+,", RegexOptions.None)

            If linksFound.Count > 0 Then 'has a msg pattern been added to our list, if something did happen

                'media found, get them one by one and cut clean the ends if possible
                For counter As Integer = linksFound.Count - 1 To 0 Step -1 'peel links off from last of the stack

                    'get extension
                    Dim FormatsFoundMatch As Match = rxFindAllFormatsStrings.Match(linksFound(counter))
                    Dim itemFormat As String = FormatsFoundMatch.Value

                    'store our links
                    FormatsFound.Add(itemFormat)

                    'cleanup each url here by replacing the extensions
                    Dim strCleanLink As String = Regex.Replace(linksFound(counter), "(""&itag=\d+|""&itag=\d+,)", "") 'cleanup part 2
                    strCleanLink = Regex.Replace(strCleanLink, ",$", "") 'cleanup part 3
                    strCleanLink = Regex.Replace(strCleanLink, "&itag=\d+$", "") 'cleanup part 4

                    'add clean url to our list
                    Call AddCleanedLinks(strCleanLink)
                Next

                'GetFormatToUse contains the "best quality format first downwards to get downloadlink"
                Call GetFormatToUse()

            End If

            FindEachLink = ""

        Catch ex As Exception
            Return "Error Getting Source Links"
        End Try


    End Function

    '-----------------------------------------------------------------------------------------
    'link url base list ~ WEBM<MP4<FLV 
    '-----------------------------------------------------------------------------------------
    Private Sub GetFormatToUse()

        Try

            'lets get this downloaded !
            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=18") Then 'mp4 easy to convert played by all (WEBM)
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=22") Then 'mp4 easy to convert played by all (WEBM)
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=37") Then 'mp4 easy to convert played by all (WEBM)
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=38") Then 'mp4 easy to convert played by all (WEBM)
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If


            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=83") Then 'mp4  3D (150MB) 1080P
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=82") Then 'mp4 3D (150MB) 720P
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=85") Then 'mp4  3D (225MB) 1080P
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=84") Then 'mp4 3D (255MB) 720P
                _SelectedFormat = "MP4"
                Call GetMP4MovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=5") Then 'flv
                _SelectedFormat = "FLV"
                Call GetFLVMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=6") Then 'flv
                _SelectedFormat = "FLV"
                Call GetFLVMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=34") Then 'flv
                _SelectedFormat = "FLV"
                Call GetFLVMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=35") Then 'flv
                _SelectedFormat = "FLV"
                Call GetFLVMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=43") Then 'webm
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=44") Then 'webm
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=45") Then 'webm
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=100") Then 'webm (3D)
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=101") Then 'webm (3D)
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=46") Then 'webm (3D)
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If

            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=102") Then 'webm (3D)
                _SelectedFormat = "WEBM"
                Call GetWEBMMovieLink()
                Exit Sub
            End If


            ' The 3GP branches set only the format and never a download link, so they never start
            ' a download.
            If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=13") Then '3gp (could not find)
                _SelectedFormat = "3GP"
                Exit Sub

            ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=17") Then '3gp 
                _SelectedFormat = "3GP"
            End If

        Catch ex As Exception
            MsgBox("Error Getting Source Extentions")
        End Try


        'MP4 is the only extention thats classed as an extention
        'apart from 3GP and + RTMP(E) or HLS we cant get we could in theory create our own rule for RTMP
        'but for now this project assumes these extentions are classed as other code to decode and so we just ingnore them !

    End Sub

    '------------------------------------------------------------------------------
    'Store the selelcted format Needed for looping and exposing the selected format;
    '------------------------------------------------------------------------------------
    Public Property _SelectedFormat() As String
        Get
            Return propSelectedFormat
        End Get
        Set(ByVal Value As String)
            propSelectedFormat = Value
        End Set
    End Property

    Private Sub GetMP4MovieLink()
        ' If no link has the MP4 type, the format is still "MP4" but _DownloadLink keeps whatever
        ' value it already had.
        Dim mp4 As String = linksFoundCleaned.Find(AddressOf FindMP4InList)
        If Not mp4 Is Nothing Then
            _DownloadLink = mp4
            _SelectedFormat = "MP4"
        End If
    End Sub

    Private Function FindMP4InList(ByVal mp4 As String) As Boolean
        If mp4.Contains("&type=video/mp4") Then
            Return True
        End If
        Return False
    End Function

    Private Sub GetFLVMovieLink()
        'find the first flv link in the list
        Dim flv As String = linksFoundCleaned.Find(AddressOf FindFLVInList)
        If Not flv Is Nothing Then
            _DownloadLink = flv
            _SelectedFormat = "FLV"
        End If
    End Sub

    Private Function FindFLVInList(ByVal flv As String) As Boolean
        If flv.Contains("&type=video/x-flv") Then
            Return True
        End If
        Return False
    End Function

    Private Sub GetWEBMMovieLink()
        'find the first webm link in the list
        Dim webm As String = linksFoundCleaned.Find(AddressOf FindWEBMInList)
        If Not webm Is Nothing Then
            _DownloadLink = webm
            _SelectedFormat = "WEBM"
        End If
    End Sub

    Private Function FindWEBMInList(ByVal webm As String) As Boolean
        If webm.Contains("&type=video/webm") Then
            Return True
        End If
        Return False
    End Function

#End Region

#Region "download the file"

    '=========================================================================================================================
    'Download the actual file
    Public Property _DownloadLink() As String
        Get
            Return propDownloadLink
        End Get
        Set(ByVal Value As String)
            propDownloadLink = Value
            ' Every assignment to _DownloadLink starts a blocking download on the caller's thread.
            ' For ProcessInitialLink that thread is the one running the whole chain, and setting
            ' the same link twice downloads it twice.
            Call OnDLlinkPropertyChanged(propDownloadLink)
        End Set
    End Property
    Protected Sub OnDLlinkPropertyChanged(ByVal strDownloadLink As String)
        ' The event argument carries the download URL itself as its property name, so a handler
        ' reads the link from PropertyName. The download starts only after every handler has
        ' returned.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(strDownloadLink))
        Call DownloadMovie()
    End Sub
    Private Sub DownloadMovie()
        Try
            'download file
            Dim webClientGetSong As New WebClient ' initialize webclient
            webClientGetSong.Headers.Add("user-agent", "Mozilla/5.0 (Windows NT 6.1; WOW64; rv:8.0) Gecko/20100101 Firefox/8.0)")
            Dim strFilePath As String
            Dim strNewFilePath As String

            'correctly get the extention !
            strFilePath = _DownloadLink
            ' The extension is the format name in upper case. Example: title "MySong" with format
            ' "MP4" gives "MySong.MP4" inside TOPROCESSPATH.
            strNewFilePath = Path.Combine(TOPROCESSPATH, _FileFormattedTitle & "." & _SelectedFormat)

            'download the url source (video)
            webClientGetSong.DownloadFile(strFilePath, strNewFilePath)
            webClientGetSong.Dispose()

            'next convert. expose new filepath of file downloaded
            SourceFileToConvert = _FileFormattedTitle & "." & _SelectedFormat 'text only = filename

        Catch ex As Exception
            MsgBox("Error Downloading Source File")
        End Try
    End Sub
#End Region

#End Region
End Class
