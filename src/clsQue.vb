''' <summary>
''' Holds one title and URL pair, stored by the constructor and exposed only through read-only
''' properties, so neither value can change after the object is created.
''' </summary>
Public Class clsQue
    Private _DLTitle As String
    Private _DLURL As String

    Public ReadOnly Property DLTitle As String
        Get
            Return _DLTitle
        End Get
    End Property

    Public ReadOnly Property DLURL As String
        Get
            Return _DLURL
        End Get
    End Property

    Public Sub New(ByVal DLstrTitle As String, ByVal DLstrUrl As String)
        Try
            Me._DLTitle = DLstrTitle
            Me._DLURL = DLstrUrl
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
