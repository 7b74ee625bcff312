' Loads the ID3 title, first performer, album, year and first album artist of a dropped MP3 into
' text boxes, and writes the edited values back to that file. The drop handler resets the form and
' calls tagMp3FromUC for each dropped path, so a later file's tags overwrite an earlier file's.
' Its path is kept in lblSongPath, which is the file the save button reopens and changes. The
' close image clears the form, hides this control and shows the main window's browser.
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports TagLib

Public Class ucEditMusic
    Private Sub imgDropMP3ToEdit_Drop(sender As Object, e As DragEventArgs) Handles imgDropMP3ToEdit.Drop
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                txtucEditMusicAlbum.Text = ""
                txtucEditMusicAlbumArtists.Text = ""
                txtucEditMusicArtists.Text = ""
                lblSongPath.Content = ""
                txtucEditMusicTitle.Text = ""
                txtucEditMusicYear.Text = ""

                ' TryCast yields Nothing if the data is not a string array; the loop below would
                ' then throw, and the catch reports it.
                Dim extractFilenames = TryCast(e.Data.GetData(DataFormats.FileDrop, True), String())

                stackEditMP3Inputs.Visibility = Windows.Visibility.Visible
                imgFileEditedOK.Visibility = Windows.Visibility.Hidden
                textblockMp3TagsChanged.Visibility = Windows.Visibility.Hidden
                imgDropMP3ToEdit.Visibility = Windows.Visibility.Hidden

                For Each extractFilename As String In extractFilenames

                    ' The button is enabled before each load, so it stays enabled even if that
                    ' load fails.
                    btnucEditMusicDoneEditing.IsEnabled = True
                    tagMp3FromUC(extractFilename)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub tagMp3FromUC(strMp3ToEditPath As String)
        Try
            ' These are shared static TagLib settings that force ID3v2.3 on write, which is why
            ' the save handler sets them again.
            TagLib.Id3v2.Tag.DefaultVersion = 3
            TagLib.Id3v2.Tag.ForceDefaultVersion = True

            Dim tags As TagLib.File = TagLib.File.Create(strMp3ToEditPath)
            txtucEditMusicTitle.Text = tags.Tag.Title

            txtucEditMusicArtists.Text = ""
            Dim count2 As Integer = 0
            ' The loop exits after the first performer, so only one artist is shown; an empty list
            ' leaves the box blank.
            For Each artist As String In tags.Tag.Performers
                txtucEditMusicArtists.Text &= artist
                count2 += 1
                If count2 = 1 Then
                    Exit For
                End If
            Next

            txtucEditMusicAlbum.Text = tags.Tag.Album
            ' Year is unsigned, so a file with no year shows 0.
            txtucEditMusicYear.Text = tags.Tag.Year.ToString()

            txtucEditMusicAlbumArtists.Text = ""
            Dim count As Integer = 0
            For Each albumArtist As String In tags.Tag.AlbumArtists
                txtucEditMusicAlbumArtists.Text &= albumArtist
                count += 1
                If count = 1 Then
                    Exit For
                End If
            Next
            ' This label is the only record of which file is being edited; the save handler
            ' reopens this path.
            lblSongPath.Content = strMp3ToEditPath
            ' The file is released here, before the save handler opens it again.
            tags.Dispose()
            tags = Nothing

            stackEditMP3Inputs.Visibility = Windows.Visibility.Visible
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnucEditMusicDoneEditing_Click(sender As Object, e As RoutedEventArgs) Handles btnucEditMusicDoneEditing.Click
        Try
            TagLib.Id3v2.Tag.DefaultVersion = 3
            TagLib.Id3v2.Tag.ForceDefaultVersion = True

            ' Any path that ends in .mp3, in any case, is accepted.
            If lblSongPath.Content.ToString.EndsWith(".mp3", StringComparison.OrdinalIgnoreCase) Then
                TagLib.Id3v2.Tag.DefaultVersion = 3
                TagLib.Id3v2.Tag.ForceDefaultVersion = True

                Dim tags As TagLib.File = TagLib.File.Create(lblSongPath.Content.ToString)
                ' The whole text becomes a single-element array, which replaces every existing
                ' performer; the same applies to album artists.
                tags.Tag.Performers = New String() {txtucEditMusicArtists.Text}
                tags.Tag.AlbumArtists = New String() {txtucEditMusicAlbumArtists.Text}
                tags.Tag.Title = txtucEditMusicTitle.Text
                tags.Tag.Album = txtucEditMusicAlbum.Text
                ' CUInt throws on empty or non-numeric text such as "" or "20x"; that happens
                ' before Save, so nothing is written and the catch shows the message.
                tags.Tag.Year = CUInt(txtucEditMusicYear.Text)
                tags.Save()
                ' After a successful save, the form returns to its drop state until another file
                ' is dropped.
                btnucEditMusicDoneEditing.IsEnabled = False
                imgFileEditedOK.Visibility = Windows.Visibility.Visible
                textblockMp3TagsChanged.Visibility = Windows.Visibility.Visible
                stackEditMP3Inputs.Visibility = Windows.Visibility.Hidden
                imgDropMP3ToEdit.Visibility = Windows.Visibility.Visible
                tags.Dispose()
                tags = Nothing
            Else
                MsgBox("Bad File Extention. Looking For .MP3 or .mp3")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub imgCloseEditControl_MouseLeftButtonUp(sender As Object, e As MouseButtonEventArgs) Handles imgCloseEditControl.MouseLeftButtonUp
        Try
            ' If the main window is not a MainWindow, TryCast gives Nothing and the next line
            ' throws into the catch.
            Dim MWindow As MainWindow = TryCast(Application.Current.MainWindow, MainWindow)
            MWindow.WebBrowser1.Visibility = Windows.Visibility.Visible

            txtucEditMusicAlbum.Text = ""
            txtucEditMusicAlbumArtists.Text = ""
            txtucEditMusicArtists.Text = ""
            lblSongPath.Content = ""
            txtucEditMusicTitle.Text = ""
            txtucEditMusicYear.Text = ""

            imgFileEditedOK.Visibility = Windows.Visibility.Hidden
            textblockMp3TagsChanged.Visibility = Windows.Visibility.Hidden
            imgDropMP3ToEdit.Visibility = Windows.Visibility.Visible

            stackEditMP3Inputs.Visibility = Windows.Visibility.Hidden
            Me.Visibility = Windows.Visibility.Hidden

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
