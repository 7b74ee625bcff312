Imports System.Collections.ObjectModel
Imports System.ComponentModel

Class MainWindow
    Public _DownloadCollection As New ObservableCollection(Of clsQue)
    Public WithEvents bwProcessMP3 As New BackgroundWorker
    Public WithEvents bwConvertToMP3 As New BackgroundWorker

    Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        lstQuickPick.ItemsSource = New clsQuickPickSource().QuickPick()
    End Sub

    ''' <summary>
    ''' Fills the second list with the list of the quick-pick name picked in the first.
    ''' </summary>
    Private Sub lstQuickPick_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles lstQuickPick.SelectionChanged
        Try
            lstQuickPickList.ItemsSource = New clsQuickPickSource().QuickPickList(CStr(lstQuickPick.SelectedItem))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Searches videos for the entry picked in the second list and shows what is found.
    ''' </summary>
    Private Sub lstQuickPickList_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles lstQuickPickList.SelectionChanged
        Try
            If lstQuickPickList.SelectedItem IsNot Nothing Then
                lstMusicDisplay.ItemsSource = New clsBingPager().Search(CStr(lstQuickPickList.SelectedItem))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the tag editor in WebBrowser1's place; its close image brings WebBrowser1 back.
    ''' </summary>
    Private Sub btnEditMusic_Click(sender As Object, e As RoutedEventArgs) Handles btnEditMusic.Click
        WebBrowser1.Visibility = Visibility.Hidden
        ctlEditMusic.Visibility = Visibility.Visible
    End Sub

    Private Sub btnFiles_Click(sender As Object, e As RoutedEventArgs) Handles btnFiles.Click
        Try
            Dim objFiles As New winFiles
            objFiles.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As RoutedEventArgs) Handles btnHelp.Click
        Dim objHelp As New winHelpWithPaypal
        objHelp.Show()
    End Sub

#Region "Download queue"
    ''' <summary>
    ''' Fetches the first queued item: bwProcessMP3 downloads it, bwConvertToMP3 then makes the MP3,
    ''' and the next item starts when the first has left the queue.
    ''' </summary>
    Public Sub startBackgroundTask()
        bwProcessMP3.RunWorkerAsync(_DownloadCollection(0).DLURL)
    End Sub

    Private Sub bwProcessMP3_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwProcessMP3.DoWork
        Dim objGetMP3 As New GetMP3
        objGetMP3.ProcessInitialLink(CStr(e.Argument))
    End Sub

    Private Sub bwProcessMP3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bwProcessMP3.RunWorkerCompleted
        bwConvertToMP3.RunWorkerAsync(SourceFileToConvert)
    End Sub

    Private Sub bwConvertToMP3_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwConvertToMP3.DoWork
        Dim objConvert As New clsConvertToMP3
        objConvert.ConvertToMP3(CStr(e.Argument))
    End Sub

    Private Sub bwConvertToMP3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bwConvertToMP3.RunWorkerCompleted
        _DownloadCollection.RemoveAt(0)
        If _DownloadCollection.Count > 0 Then
            startBackgroundTask()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows the page of the result picked in lstMusicDisplay, and its preview, which loads when it
    ''' becomes visible: it is collapsed first, so that a new pick loads while one is shown.
    ''' </summary>
    Private Sub lstMusicDisplay_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles lstMusicDisplay.SelectionChanged
        Try
            Dim objPicked As Bing = TryCast(lstMusicDisplay.SelectedItem, Bing)
            If objPicked IsNot Nothing Then
                SourcePreviewLink = objPicked.URL
                SourcePreviewTitle = objPicked.Title
                WebBrowser1.Navigate(New Uri(objPicked.URL))
                ctlPreview.Visibility = Visibility.Collapsed
                ctlPreview.Visibility = Visibility.Visible
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub RemoveCtlPreview()
        ctlPreview.Visibility = Visibility.Collapsed
    End Sub
End Class
