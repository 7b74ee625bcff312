Partial Public Class ucSongSelected

    ''' <summary>
    ''' Holds no behaviour beyond loading its XAML layout.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


End Class
