''' <summary>
''' Builds and returns a fixed set of 23 music genre names, creating a fresh list on each call to
''' BaseGenre.
''' </summary>
Public Class clsBaseGenre

#Region " BaseGenre - sub to set list of BaseGenre"
    ''' <summary>
    ''' Each call allocates a new list, so a caller that edits the result does not change what later
    ''' calls return.
    ''' </summary>
    Public Function BaseGenre() As List(Of String)

        Dim listGenre As New List(Of String)

        ' Entries keep this insertion order in the returned list, and each name ends with the word
        ' Music.
        listGenre.Add("Alternative Music")
        listGenre.Add("Avant-Garde Music")
        listGenre.Add("Blues Music")
        listGenre.Add("Comedy/Spoken Music")
        listGenre.Add("Country Music")
        listGenre.Add("Easy Listening Music")
        listGenre.Add("Electronic Music")
        listGenre.Add("Folk Music")
        listGenre.Add("Holiday Music")
        listGenre.Add("International Music")
        listGenre.Add("Jazz Music")
        listGenre.Add("K-Pop Music")
        listGenre.Add("Latin Music")
        listGenre.Add("Metal Music")
        listGenre.Add("New Age Music")
        listGenre.Add("Pop Music")
        listGenre.Add("R&B Music")
        listGenre.Add("Rap Music")
        listGenre.Add("Reggae Music")
        listGenre.Add("Religious Music")
        listGenre.Add("Rock Music")
        listGenre.Add("Stage & Screen Music")
        listGenre.Add("Vocal Music")


        Return listGenre

    End Function

#End Region

End Class
