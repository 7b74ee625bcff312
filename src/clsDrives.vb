''' <summary>
''' Holds a drive's name, type and label as three strings fixed at construction and exposed through
''' read-only properties. Nothing here checks or looks up the values, so they are whatever the
''' caller passed.
''' </summary>
Public Class clsDrives


    Private _DriveName As String
    Private _DriveType As String
    Private _DriveLable As String

    Public ReadOnly Property DriveName() As String
        Get
            Return _DriveName
        End Get
    End Property

    Public ReadOnly Property DriveType() As String
        Get
            Return _DriveType
        End Get
    End Property

    Public ReadOnly Property DriveLable() As String
        Get
            Return _DriveLable
        End Get
    End Property


    Sub New(ByVal DriveName As String, ByVal DriveType As String, ByVal DriveLable As String)
        Try
            _DriveName = DriveName
            _DriveType = DriveType
            _DriveLable = DriveLable

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
