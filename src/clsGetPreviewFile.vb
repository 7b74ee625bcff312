' Turns a video link into a thumbnail address, then downloads the linked page and pulls a title
' and a set of stream links out of it. ProcessInitialLink takes the video id for the thumbnail and
' hands the whole link to readHtmlPage. readHtmlPage fetches the page, derives two title forms,
' runs the page twice through clsURLDecode.DecodeString and passes the result to FindEachLink.
' FindEachLink fills three private lists and calls GetFormatToUse, which walks a fixed order of
' itag values and picks a link by its type text. Results land in public properties and fields, and
' values from an earlier page remain wherever a later page does not overwrite them.
Imports Microsoft.VisualBasic
Imports System
Imports System.Linq
Imports Mp3Downloader.clsModules
Imports System.Net
Imports System.IO
Imports Mp3Downloader.clsAutoFiler
Imports Mp3Downloader.modPropertyPasser
Imports System.Text.RegularExpressions
Imports System.ComponentModel


''' <summary>
''' Builds a thumbnail address from a video link, downloads the page and fills the title, format and
''' download-link properties. FindEachLink clears the link and format lists first, so they hold
''' only the entries of the last page read.
''' </summary>
Public Class clsGetPreviewFile
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' No setup is needed here, since the lists below are created by their field initializers.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Raw link texts from the last page read, with "url=" removed but the itag suffix still
    ''' attached.
    ''' </summary>
    Dim linksFound As New List(Of String)
    ''' <summary>
    ''' Links with the itag suffix and trailing comma stripped, stored in reverse page order, so a
    ''' Find returns the match nearest the end of the page.
    ''' </summary>
    Dim linksFoundCleaned As New List(Of String)
    ''' <summary>
    ''' One itag text per entry of linksFoundCleaned and in the same order, for example
    ''' "&amp;itag=18".
    ''' </summary>
    Dim FormatsFound As New List(Of String)
    ''' <summary>
    ''' Backing field of _SelectedFormat, public, so both names always read the same value.
    ''' </summary>
    Public propSelectedFormat As String
    Public propDownloadLink As String

    Public Function ProcessInitialLink()
        Dim InitialLink As String = SourcePreviewLink
        Dim ImageLink As String = "http://img.youtube.com/vi/"
        Dim AllCodeRegex As New Regex("(?<=v(\=|\/))([-a-zA-Z0-9_]+)|(?<=youtu\.be\/)([-a-zA-Z0-9_]+)")
        Dim AllCodeMatch As Match = AllCodeRegex.Match(InitialLink)

        If AllCodeMatch.Success Then
            _DisplaySelectedThumb = ImageLink & AllCodeMatch.Value & "/0.jpg"
            _allCodeToParse = InitialLink
            readHtmlPage(_allCodeToParse)
            Return _DisplaySelectedThumb
        Else
            Return "Image Not Found"
        End If

    End Function

    Public Property _allCodeToParse As String
    Public Property _DisplaySelectedThumb As String
    Public Property _FileFormattedTitle As String
    Public Property _NonFormattedTitle As String

    ''' <summary>
    ''' Downloads the page and sets _FileFormattedTitle, _NonFormattedTitle, MP3FileNameFromSource,
    ''' _SelectedFormat and _DownloadLink. Any exception is passed on to the caller.
    ''' </summary>
    Public Function readHtmlPage(ByVal strAllCodeToParseASString As String) As String
        Try
            'Read the page to find the title for the Mp3 title tag.
            'Get html code for youtube page and find the Page Title
            Dim AllCodeToParse As String = strAllCodeToParseASString
            Dim theTitle As Match
            Dim xtraJunkInTitleRegex As Regex
            Dim TitleWithoutSiteName As String
            Dim SourceMatch As Match
            Dim FindHtmlTitle As Regex
            Dim StrAllCodeAsString As String
            Dim PageTitle As String
            Dim response As WebResponse
            Dim replacedTitle As String
            Dim LenOfStr As Integer
            Dim objSourceDeCoder As clsURLDecode
            Dim DecodedPage As String
            Dim rxSourcePattern As Regex

            'Create text reader that grabs all the html code
            Dim WebGetHtmlStringRequest = WebRequest.Create(AllCodeToParse)
            ' The request has to be cast to HttpWebRequest, because the UserAgent property exists
            ' only on that type.
            CType(WebGetHtmlStringRequest, HttpWebRequest).UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 5.1; en-US; rv:1.9.1.38) Gecko/20101203 Firefox/3.6.13 (.NET CLR 3.5.26529)"
            response = WebGetHtmlStringRequest.GetResponse()
            Using stream2 = New StreamReader(response.GetResponseStream)
                StrAllCodeAsString = stream2.ReadToEnd()
                stream2.Close()
            End Using

            'this Regex find the title 
            FindHtmlTitle = New Regex("(?s)(<title>)(.*?)(</title>)", RegexOptions.None)
            ' (?s) lets the title span several lines, and the lazy group stops at the first
            ' closing tag. With no title tag, group 2 is an empty string.
            theTitle = FindHtmlTitle.Match(StrAllCodeAsString)
            PageTitle = theTitle.Groups(2).Value

            'strip non-word characters from title
            xtraJunkInTitleRegex = New Regex("(\W)")

            'Shorten title - however how long do you need it to be?
            LenOfStr = 70
            ' Removing every non-word character also removes the spaces. The length cut happens
            ' before "YouTube" is removed. For example, "My Song - YouTube" becomes
            ' "MySongYouTube", which is 13 characters, and then "MySong".
            replacedTitle = xtraJunkInTitleRegex.Replace(PageTitle, "")
            If replacedTitle.Length > LenOfStr Then replacedTitle = replacedTitle.Substring(0, LenOfStr)
            ' A stripped title of 6 characters or fewer leaves _FileFormattedTitle at the value it
            ' had before.
            If replacedTitle.Length > 6 Then
                TitleWithoutSiteName = Regex.Replace(replacedTitle, "YouTube", "")
                _FileFormattedTitle = TitleWithoutSiteName
            End If

            _NonFormattedTitle = PageTitle
            objSourceDeCoder = New clsURLDecode()

            ' The output of the first DecodeString call is passed through it again. The link and
            ' format searches below run only on this twice-processed text.
            DecodedPage = objSourceDeCoder.DecodeString(StrAllCodeAsString)
            DecodedPage = objSourceDeCoder.DecodeString(DecodedPage)


            ' Without Singleline the match stays on one line. It is greedy, so it runs to the last
            ' "allowscriptaccess" on that line. With no match, SourceMatch.Value is an empty string.
            rxSourcePattern = New Regex("(flashvars=).*(allowscriptaccess)")
            SourceMatch = rxSourcePattern.Match(DecodedPage)
            ' The return value of FindEachLink is ignored; its results arrive through the lists
            ' and the two properties.
            FindEachLink(DecodedPage)

            'Set the mp3Title in modPropertyPasser
            MP3FileNameFromSource = SourceMatch.ToString
            'Get download link
            Return SourceMatch.ToString
        Catch ex As Exception
            ' The properties set before the failure keep their new values.
            Throw
        End Try
    End Function

    Private Sub AddCleanedLinks(ByVal strCleanURL As String)
        linksFoundCleaned.Add(strCleanURL)
    End Sub

    ''' <summary>
    ''' Each match runs from "url=http" up to the first "&amp;itag=digits," after it. Every "url="
    ''' inside a match is removed, not only the leading one.
    ''' </summary>
    Private Function FindEachLink(ByVal strInputHtml As String) As String
        Dim FindAllLinks As Regex
        Dim FoundLinks As MatchCollection
        Dim arrayLinks() As String
        Dim FindFormat As Regex
        Dim FormatMatch As Match
        Dim FormatFound As String
        Dim CleanedUrl As String
        FindAllLinks = New Regex("url=http.+?&itag=\d+,")
        FoundLinks = FindAllLinks.Matches(strInputHtml)
        ' With no matches this gives an empty array, and the loop below does not run.
        ReDim arrayLinks(FoundLinks.Count - 1)
        linksFound.Clear()
        linksFoundCleaned.Clear()
        FormatsFound.Clear()
        For i = 0 To FoundLinks.Count - 1

            arrayLinks(i) = FoundLinks(i).Value
            arrayLinks(i) = Regex.Replace(arrayLinks(i), "url=", "")
            linksFound.Add(arrayLinks(i))

        Next

        ' The leftmost match wins, so when a quote directly precedes "&itag" the recorded format
        ' keeps that quote, and GetFormatToUse's exact comparisons will not match it.
        FindFormat = New Regex("&itag=\d+|""&itag=\d+|""&itag=\d+,|&itag=\d+,")
        If linksFound.Count > 0 Then

            ' Walking backwards stores formats and cleaned links in reverse page order, and both
            ' lists stay aligned index for index.
            For i = linksFound.Count - 1 To 0 Step -1

                FormatMatch = FindFormat.Match(linksFound(i))
                FormatFound = FormatMatch.Value
                FormatsFound.Add(FormatFound)
                'Now strip link of trailing quote and format 
                CleanedUrl = Regex.Replace(linksFound(i), "(""&itag=\d+|""&itag=\d+,)", "")
                CleanedUrl = Regex.Replace(CleanedUrl, ",$", "")
                CleanedUrl = Regex.Replace(CleanedUrl, "&itag=\d+$", "")
                Call AddCleanedLinks(CleanedUrl)

            Next
            Call GetFormatToUse()
        End If

        Return ""
    End Function

    Private Sub GetFormatToUse()

        ' The branches are checked in a fixed order, and the first itag present decides the
        ' format. Contains compares whole entries, so "&itag=59" does not count as "&itag=5". If
        ' no branch matches, neither property changes.
        If FormatsFound.Count > 0 And FormatsFound.Contains("&itag=18") Then
            _SelectedFormat = "MP4"
            ' The link is chosen by its type text, so it need not be the entry whose itag led to
            ' this branch.
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=22") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=37") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=38") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=83") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=82") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=85") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()

        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=84") Then
            _SelectedFormat = "MP4"
            Call GetMP4MovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=5") Then
            _SelectedFormat = "FLV"
            Call GetFLVMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=6") Then
            _SelectedFormat = "FLV"
            Call GetFLVMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=34") Then
            _SelectedFormat = "FLV"
            Call GetFLVMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=35") Then
            _SelectedFormat = "FLV"
            Call GetFLVMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=43") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=44") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=45") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=100") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=101") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()


        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=46") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=102") Then
            _SelectedFormat = "WEBM"
            Call GetWEBMMovieLink()
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=13") Then
            ' The 3GP branches set only the format, so _DownloadLink keeps whatever it held
            ' before.
            _SelectedFormat = "3GP"
        ElseIf FormatsFound.Count > 0 And FormatsFound.Contains("&itag=17") Then
            _SelectedFormat = "3GP"
        End If

    End Sub

    Public Property _SelectedFormat As String
        Get
            Return propSelectedFormat
        End Get
        Set(ByVal value As String)
            propSelectedFormat = value
        End Set
    End Property

    Private Sub GetMP4MovieLink()
        ' If no link carries the mp4 type text, _DownloadLink keeps its earlier value, possibly
        ' one from a previous page, even though _SelectedFormat was already set by the caller.
        Dim lookForFormat As String = linksFoundCleaned.Find(AddressOf FindMP4InList)

        If (Not lookForFormat Is Nothing) Then
            _DownloadLink = lookForFormat
            _SelectedFormat = "MP4"
        End If

    End Sub


    Private Function FindMP4InList(ByVal mp4 As String) As Boolean
        ' The match is case-sensitive and can fall anywhere in the link.
        If mp4.Contains("&type=video/mp4") Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub GetFLVMovieLink()
        ' The same lookup as for MP4, keyed on the x-flv type text; with no match both properties
        ' stay as they were.
        Dim lookForFormat As String = linksFoundCleaned.Find(AddressOf FindFLVInList)

        If (Not lookForFormat Is Nothing) Then
            _DownloadLink = lookForFormat
            _SelectedFormat = "FLV"
        End If

    End Sub


    Private Function FindFLVInList(ByVal flv As String) As Boolean
        If flv.Contains("&type=video/x-flv") Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub GetWEBMMovieLink()
        ' The same lookup, keyed on the webm type text; with no match _DownloadLink is left
        ' unchanged.
        Dim lookForFormat As String = linksFoundCleaned.Find(AddressOf FindWEBMInList)

        If (Not lookForFormat Is Nothing) Then
            _DownloadLink = lookForFormat
            _SelectedFormat = "WEBM"
        End If

    End Sub


    Private Function FindWEBMInList(ByVal webm As String) As Boolean
        If webm.Contains("&type=video/webm") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Setting it writes straight to the public field propDownloadLink, so both names always read
    ''' the same value.
    ''' </summary>
    Public Property _DownloadLink As String
        Get
            Return propDownloadLink
        End Get
        Set(ByVal value As String)
            propDownloadLink = value
        End Set
    End Property

    ''' <summary>
    ''' Declared to meet the INotifyPropertyChanged contract.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
End Class
