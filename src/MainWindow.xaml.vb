Imports System.Collections.ObjectModel
Imports System.ComponentModel

Class MainWindow
    Public _DownloadCollection As New ObservableCollection(Of clsQue)
    Public WithEvents bwProcessMP3 As New BackgroundWorker
    Public WithEvents bwConvertToMP3 As New BackgroundWorker

    Public Sub startBackgroundTask()
    End Sub

    Public Sub RemoveCtlPreview()
    End Sub
End Class
