' On load, lists every .mp4 file under TOPROCESSPATH and its subfolders, then plays whichever
' entry the user picks.
Partial Public Class winFiles
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


    Private Sub Window_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' Called before TOPROCESSPATH is read, so the search runs only after this step.
        WorkingFolders()
        Dim MP3List As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(TOPROCESSPATH,
                                   FileIO.SearchOption.SearchAllSubDirectories,
                                   "*.mp4")
        ListBox1.ItemsSource = MP3List
    End Sub

    ''' <summary>
    ''' Plays the file picked in ListBox1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.Windows.RoutedEventArgs) Handles Button1.Click
        Try
            If ListBox1.SelectedItem IsNot Nothing Then
                ' Entries are full paths from GetFiles, so they form absolute URIs; a bad path
                ' throws and is shown as a message.
                MediaElement1.Source = New Uri(CStr(ListBox1.SelectedItem))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
