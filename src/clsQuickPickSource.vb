Public Class clsQuickPickSource
    ''' <summary>
    ''' Builds a new list on every call, so a caller may add to or remove from it without changing
    ''' what later calls return.
    ''' </summary>
    Public Function QuickPick() As List(Of String)
        Dim mylist As New List(Of String)
        ' Entries stay in this order: the genre entry, then artist decades from newest to oldest,
        ' then the song collections.
        mylist.Add("Generes")
        mylist.Add("Artists 2000s")
        mylist.Add("Artists 1990s")
        mylist.Add("Artists 1980s")
        mylist.Add("Artists 1970s")
        mylist.Add("Artists 1960s")
        mylist.Add("Artists 1950s")
        mylist.Add("Songs - Must Have")
        mylist.Add("Songs - Must Have II")
        mylist.Add("Songs - Top 500 Pop")
        mylist.Add("Songs - Best Of The 50s")
        mylist.Add("Songs - Best Of The 60s")
        mylist.Add("Songs - Best Of The 70s")
        mylist.Add("Songs - Best Of The 80s")
        mylist.Add("Songs - Best Of The 90s")
        mylist.Add("Songs - Best Of The 00s")
        mylist.Add("Songs - Best Disco")
        mylist.Add("Songs - Best Acoustic")
        mylist.Add("Songs - Best Beach Music")
        mylist.Add("Songs - Best Country Rock")
        mylist.Add("Songs - Best Folk")
        mylist.Add("Songs - Best Love Songs")
        mylist.Add("Songs - Best NewWave")
        mylist.Add("Songs - Best Punk Rock")
        mylist.Add("Songs - Best R & B Soul")
        mylist.Add("Songs - Best Reggae")
        mylist.Add("Songs - Best Rockabilly")
        mylist.Add("Songs - Best Salsa")
        mylist.Add("Songs - Best Surf Music")
        mylist.Add("Songs - Best Motown")
        mylist.Add("Songs - Best Alternative")
        mylist.Add("Songs - Best Funk")
        mylist.Add("Songs - Best Metal")
        mylist.Add("Songs - Best Girl Band")
        mylist.Add("Songs - Best R & B Ballads")

        Return mylist
    End Function
End Class
