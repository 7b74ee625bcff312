''' <summary>
''' Holds a title, URL, thumbnail and runtime as strings, set only by the constructor and then
''' exposed through read-only properties, so outside code cannot change them. The constructor copies
''' each argument to its field inside a Try block that reports any exception in a message box.
''' </summary>
Public Class Bing
    Private _Title As String
    Private _URL As String
    Private _Thumb As String
    Private _Runtime As String
    Public ReadOnly Property Runtime As String
        Get
            Return _Runtime
        End Get
    End Property
    Public ReadOnly Property Thumb As String
        Get
            Return _Thumb
        End Get
    End Property
    Public ReadOnly Property Title As String
        Get
            Return _Title
        End Get
    End Property
    Public ReadOnly Property URL As String
        Get
            Return _URL
        End Get
    End Property
    Public Sub New(ByVal strTitle As String, strUrl As String, strThumb As String, strRuntime As String)
        Try
            _Title = strTitle
            _URL = strUrl
            _Thumb = strThumb
            _Runtime = strRuntime
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
