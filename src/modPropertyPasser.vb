''' <summary>
''' Values handed from one part of the program to the next: the preview's link and title, the
''' downloaded video to convert, and the names of the MP3 made from it.
''' </summary>
Public Module modPropertyPasser
    Public SourcePreviewLink As String
    Public SourcePreviewTitle As String
    Public SourceFileToConvert As String
    Public MP3FileNameFromSource As String
    Public MP3FinalPath As String
End Module
