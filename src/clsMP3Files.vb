' Holds one MP3 track's title and file path as a fixed pair: the constructor sets both, and
' read-only properties expose them.
Option Explicit On
Option Strict On

Public Class clsMP3Files
    Private _MP3Title As String
    Private _MP3Path As String

#Region "Public Methods"
    ''' <summary>
    ''' An exception here shows a message box instead of being rethrown.
    ''' </summary>
    Public Sub New(ByVal MP3Title As String, ByVal MP3Path As String)
        Try
            _MP3Title = MP3Title
            _MP3Path = MP3Path
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Public Properties"
    Public ReadOnly Property MP3Title() As String
        Get
            Return _MP3Title
        End Get
    End Property
    Public ReadOnly Property MP3Path() As String
        Get
            Return _MP3Path
        End Get
    End Property
#End Region
End Class
