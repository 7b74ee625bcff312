Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media.Animation

Imports System.Collections.ObjectModel

#Region "MP3 PREVIEW Control for MUSIC in the clsBingCollection Object"
Partial Public Class ucPreview
    Public Sub New()
        InitializeComponent()
        ' Download stays disabled until GetPreviewLink finds an MP4 link, so it cannot be used
        ' before a preview has loaded.
        btnPreviewDownloadNow.IsEnabled = False
    End Sub

    ''' <summary>
    ''' GETS THE MP3 PREVIEW LINK FROM BING
    ''' AND PASSES THE MP3 DOWNLOAD LINK TO THE 
    ''' MEDIAEELMENT CONTROL.
    ''' </summary>
    Private Sub GetPreviewLink()
        Try
            ' Nothing is fetched when no preview link has been passed in, and the control keeps
            ' its previous state.
            If Not String.IsNullOrEmpty(modPropertyPasser.SourcePreviewLink) Then
                Dim objPreviewFile As New clsGetPreviewFile
                objPreviewFile.ProcessInitialLink()
                ' Only the MP4 format loads the player and enables download. Any other format
                ' leaves the control unchanged.
                If objPreviewFile._SelectedFormat = "MP4" Then
                    Dim urlSrc As New Uri(objPreviewFile._DownloadLink)
                    mediaPreview.Source = urlSrc
                    textBlockPreviewTitle.Text = modPropertyPasser.SourcePreviewTitle
                    btnPreviewDownloadNow.IsEnabled = True
                    btnPreviewDownloadNow.Visibility = Visibility.Visible
                    textBlockMP3AddedToQueFromPreview.Visibility = Visibility.Collapsed
                    textBlockucPreviewDownload.Visibility = Visibility.Visible
                End If
            End If
        Catch ex As Exception
            ' Any failure while fetching the link only shows a message, and the download button
            ' stays as it was.
            MsgBox("Error Getting Preview File")
        End Try
    End Sub

    ''' <summary>
    ''' CLOSE / REMOVES IT FROM THE STACKPANEL 
    ''' AND MADE INVICIBLE IN THE MAIN WINDOW.XAML
    ''' </summary>
    Private Sub imgPreviewClose_MouseUp(sender As Object, e As Input.MouseButtonEventArgs)
        Dim objMainWindow = TryCast(Application.Current.MainWindow, MainWindow)
        objMainWindow.RemoveCtlPreview()
    End Sub

    ''' <summary>
    ''' FIRED WHEN CONTROL.VISIBLILITY GROWS OR SHRINKS
    ''' WHEN PLAY BUTTON IS CALLING THE MEDIAELEMENT CONTROL FOR PLAY
    ''' MEDIA ELEMENT IS CALLING THE CONTROL TO BE DISPLAYED ON THE MAIN WINDOW
    ''' SO, UPON VISIBITILY EVENT CALL THE DOWNLOAD LINK ONLY WHEN 
    ''' VISIBILITY EQUALS VISIBLE.
    ''' </summary>
    Private Sub ucPreview_IsVisibleChanged(sender As Object, e As DependencyPropertyChangedEventArgs) Handles Me.IsVisibleChanged
        Select Case Me.Visibility
            Case Visibility.Visible
                ' Clearing the source first stops the previous track, so a failed fetch leaves the
                ' player empty rather than replaying the old song.
                mediaPreview.Source = Nothing
                GetPreviewLink()
            Case Else
                ' Hiding the control clears the source, so playback does not continue unseen.
                mediaPreview.Source = Nothing
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' BUTTONS PLAY AND PAUSE
    ''' </summary>
    Private Sub btnPlay_Click(sender As Object, e As RoutedEventArgs) Handles btnPlay.Click
        Try
            mediaPreview.Play()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnPause_Click(sender As Object, e As RoutedEventArgs) Handles btnPause.Click
        ' Pause is only attempted when the loaded media reports it can pause.
        If mediaPreview.CanPause = True Then
            mediaPreview.Pause()
        End If
    End Sub

    ''' <summary>
    ''' BUTTON DOWNLOAD NOW 
    ''' </summary>
    Private Sub btnPreviewDownloadNow_Click(sender As Object, e As RoutedEventArgs) Handles btnPreviewDownloadNow.Click
        Dim objMainWindow = TryCast(Application.Current.MainWindow, MainWindow)
        Try
            ' The button is disabled and hidden first, so this preview cannot be queued again
            ' until GetPreviewLink enables it.
            btnPreviewDownloadNow.IsEnabled = False
            btnPreviewDownloadNow.Visibility = Visibility.Hidden
            textBlockucPreviewDownload.Visibility = Visibility.Collapsed
            textBlockMP3AddedToQueFromPreview.Visibility = Visibility.Visible

            ' The link and title are the ones this preview was opened with, whatever the main
            ' window's list shows now.
            Dim MP3LINK As String = modPropertyPasser.SourcePreviewLink
            Dim MP3TITLE As String = modPropertyPasser.SourcePreviewTitle

            'PASS TO CONVERTER VB FILE
            SourceFileToConvert = MP3LINK
            'ADD TO DOWNLOAD COLLECTION
            objMainWindow._DownloadCollection.Add(New clsQue(MP3TITLE, MP3LINK))
            objMainWindow.lstQue.ItemsSource = objMainWindow._DownloadCollection

            Dim s As New Storyboard
            Dim ss As New Storyboard

            ' A missing resource key gives Nothing, and Begin then throws into the catch below
            ' after the item is already queued.
            s = objMainWindow.Resources("storyNotifyShow")
            s.Begin(objMainWindow)
            ss = objMainWindow.Resources("storyNotifyClose")
            ss.Begin(objMainWindow)

            ' A background run starts only when neither worker is busy. Otherwise this click only
            ' adds to the queue.
            If objMainWindow._DownloadCollection.Count > 0 And objMainWindow.bwConvertToMP3.IsBusy = False And objMainWindow.bwProcessMP3.IsBusy = False Then
                objMainWindow.startBackgroundTask()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
#End Region '*** END MP3 PREVIEW CONTROL WITH BING COLLECTION
