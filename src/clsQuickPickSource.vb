''' <summary>
''' Supplies a fixed set of quick-pick names and turns each name into the list a separate source
''' class builds. QuickPick gives the names in display order, and a caller passes one of them back
''' to QuickPickList, whose Select Case matches the string exactly. The two methods therefore have
''' to agree character for character, including the "Generes" spelling and the "R &amp; B" spacing.
''' No state is kept between calls: each call makes a new instance of the class it needs. A new
''' quick pick has to be added to both methods.
''' </summary>
Public Class clsQuickPickSource
    ''' <summary>
    ''' Builds a new list on every call, so a caller may add to or remove from it without changing
    ''' what later calls return.
    ''' </summary>
    Public Function QuickPick() As List(Of String)
        ' Ends up with 35 entries: index 0 is the genre entry, indexes 1 to 6 are the artist
        ' decades, and indexes 7 to 34 are the song collections.
        Dim mylist As New List(Of String)
        ' Entries stay in this order: the genre entry, then artist decades from newest to oldest,
        ' then the song collections.
        mylist.Add("Generes")
        ' These six decade entries run from 2000s down to 1950s, so "Artists 2000s" sits at index
        ' 1 and "Artists 1950s" at index 6.
        mylist.Add("Artists 2000s")
        mylist.Add("Artists 1990s")
        mylist.Add("Artists 1980s")
        mylist.Add("Artists 1970s")
        mylist.Add("Artists 1960s")
        mylist.Add("Artists 1950s")
        ' Song collections start at index 7, so inserting a name here moves every later index by
        ' one.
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

    ''' <summary>
    ''' Returns the list for a quick-pick name, as QuickPick() spells it; an unknown name gives an
    ''' empty list.
    ''' </summary>
    Public Function QuickPickList(ByVal strQuickPick As String) As List(Of String)
        ' Under Visual Basic's default binary comparison the match is case-sensitive, so "generes"
        ' or a name with a trailing space falls through to Case Else.
        Select Case strQuickPick
            ' This spelling has to stay the same as the entry QuickPick adds, or the genre pick
            ' would get an empty list.
            Case "Generes" : Return New clsBaseGenre().BaseGenre()
            Case "Artists 2000s" : Return New clsArtists00s().Artists00s()
            Case "Artists 1990s" : Return New clsArtists90s().Artists90s()
            Case "Artists 1980s" : Return New clsArtists80s().Artits80s()
            Case "Artists 1970s" : Return New clsArtists70s().Artits70s()
            Case "Artists 1960s" : Return New clsArtistsRock60s().Artists60s()
            ' "Artists 1950s" comes from clsBest50s, while "Songs - Best Of The 50s" below comes
            ' from clsBest50sSongs, so the two 1950s picks are served by different classes.
            Case "Artists 1950s" : Return New clsBest50s().Best50s()
            Case "Songs - Must Have" : Return New clsMustHave().MustHaveMusic()
            Case "Songs - Must Have II" : Return New clsMustHave2().MustHaveMusic2()
            Case "Songs - Top 500 Pop" : Return New cls500BestPOP().Best500POP()
            Case "Songs - Best Of The 50s" : Return New clsBest50sSongs().Best50sSongs()
            Case "Songs - Best Of The 60s" : Return New clsBest60s().Best60s()
            Case "Songs - Best Of The 70s" : Return New clsBest70s().Best70s()
            Case "Songs - Best Of The 80s" : Return New clsBest80s().Best80s()
            Case "Songs - Best Of The 90s" : Return New clsBest90s().Best90s()
            Case "Songs - Best Of The 00s" : Return New clsBest00s().Best00s()
            Case "Songs - Best Disco" : Return New bestDisco().BestDisco()
            Case "Songs - Best Acoustic" : Return New clsBestAcustic().BestAcustic()
            Case "Songs - Best Beach Music" : Return New clsBestBeach().BestBeach()
            Case "Songs - Best Country Rock" : Return New clsBestCountryRock().BestCountryRock()
            Case "Songs - Best Folk" : Return New clsBestFolk().BestFolk()
            Case "Songs - Best Love Songs" : Return New clsBestLoveSongs().BestLoveSongs()
            Case "Songs - Best NewWave" : Return New clsBestNewWave().BestNewWave()
            Case "Songs - Best Punk Rock" : Return New clsBestPunkRock().BestPunkRock()
            Case "Songs - Best R & B Soul" : Return New clsBestRB_Soul().BestRB_Soul()
            Case "Songs - Best Reggae" : Return New clsBestRegee().BestRegee()
            Case "Songs - Best Rockabilly" : Return New clsBestRockabilly().BestRockAbilly()
            Case "Songs - Best Salsa" : Return New clsBestSalsa().BestSalsa()
            Case "Songs - Best Surf Music" : Return New clsBestSurf().BestSurf()
            Case "Songs - Best Motown" : Return New clsGreatesMotown().BestMoTown()
            Case "Songs - Best Alternative" : Return New clsGreatestAlternative().BestAlternative()
            Case "Songs - Best Funk" : Return New clsGreatestFunk().BestFunk()
            Case "Songs - Best Metal" : Return New clsGreatestMetal().BestMetal()
            Case "Songs - Best Girl Band" : Return New clsGreatestGirl().BestGirlBands()
            Case "Songs - Best R & B Ballads" : Return New clsRB_Ballads().BestRB_Ballads()
            ' A Nothing argument compares equal to an empty string, which matches no case, so it
            ' also lands here and gets an empty list rather than an exception.
            Case Else : Return New List(Of String)
        End Select
    End Function
End Class
