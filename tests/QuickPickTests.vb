Imports Xunit
Imports System.Text.RegularExpressions

''' <summary>
''' Needs no video site, so it is in no test collection.
''' </summary>
Public Class QuickPickTests
    ''' <summary>
    ''' Each quick-pick name against the class that holds its list, so a missing or crossed Case
    ''' fails.
    ''' </summary>
    Private ReadOnly dictOwnLists As New Dictionary(Of String, Func(Of List(Of String))) From {
        {"Generes", Function() New clsBaseGenre().BaseGenre()},
        {"Artists 2000s", Function() New clsArtists00s().Artists00s()},
        {"Artists 1990s", Function() New clsArtists90s().Artists90s()},
        {"Artists 1980s", Function() New clsArtists80s().Artits80s()},
        {"Artists 1970s", Function() New clsArtists70s().Artits70s()},
        {"Artists 1960s", Function() New clsArtistsRock60s().Artists60s()},
        {"Artists 1950s", Function() New clsBest50s().Best50s()},
        {"Songs - Must Have", Function() New clsMustHave().MustHaveMusic()},
        {"Songs - Must Have II", Function() New clsMustHave2().MustHaveMusic2()},
        {"Songs - Top 500 Pop", Function() New cls500BestPOP().Best500POP()},
        {"Songs - Best Of The 50s", Function() New clsBest50sSongs().Best50sSongs()},
        {"Songs - Best Of The 60s", Function() New clsBest60s().Best60s()},
        {"Songs - Best Of The 70s", Function() New clsBest70s().Best70s()},
        {"Songs - Best Of The 80s", Function() New clsBest80s().Best80s()},
        {"Songs - Best Of The 90s", Function() New clsBest90s().Best90s()},
        {"Songs - Best Of The 00s", Function() New clsBest00s().Best00s()},
        {"Songs - Best Disco", Function() New bestDisco().BestDisco()},
        {"Songs - Best Acoustic", Function() New clsBestAcustic().BestAcustic()},
        {"Songs - Best Beach Music", Function() New clsBestBeach().BestBeach()},
        {"Songs - Best Country Rock", Function() New clsBestCountryRock().BestCountryRock()},
        {"Songs - Best Folk", Function() New clsBestFolk().BestFolk()},
        {"Songs - Best Love Songs", Function() New clsBestLoveSongs().BestLoveSongs()},
        {"Songs - Best NewWave", Function() New clsBestNewWave().BestNewWave()},
        {"Songs - Best Punk Rock", Function() New clsBestPunkRock().BestPunkRock()},
        {"Songs - Best R & B Soul", Function() New clsBestRB_Soul().BestRB_Soul()},
        {"Songs - Best Reggae", Function() New clsBestRegee().BestRegee()},
        {"Songs - Best Rockabilly", Function() New clsBestRockabilly().BestRockAbilly()},
        {"Songs - Best Salsa", Function() New clsBestSalsa().BestSalsa()},
        {"Songs - Best Surf Music", Function() New clsBestSurf().BestSurf()},
        {"Songs - Best Motown", Function() New clsGreatesMotown().BestMoTown()},
        {"Songs - Best Alternative", Function() New clsGreatestAlternative().BestAlternative()},
        {"Songs - Best Funk", Function() New clsGreatestFunk().BestFunk()},
        {"Songs - Best Metal", Function() New clsGreatestMetal().BestMetal()},
        {"Songs - Best Girl Band", Function() New clsGreatestGirl().BestGirlBands()},
        {"Songs - Best R & B Ballads", Function() New clsRB_Ballads().BestRB_Ballads()}}

    <Fact>
    Public Sub EveryQuickPickNameGivesItsOwnList()
        Dim objQuickPick As New clsQuickPickSource
        ' Names come from QuickPick itself: a name with no dictionary entry throws
        ' KeyNotFoundException at the lookup and fails the test.
        For Each strName As String In objQuickPick.QuickPick()
            Dim lstPicked As List(Of String) = objQuickPick.QuickPickList(strName)
            ' An empty list would make the index below throw, so emptiness is asserted first with
            ' a clearer message.
            Assert.NotEmpty(lstPicked)
            ' Only element 0 is compared: the lambda builds a new instance of the owning class,
            ' and its first entry must equal the first entry QuickPickList gave for that name.
            Assert.Equal(dictOwnLists(strName)()(0), lstPicked(0))
        Next
    End Sub

    ''' <summary>
    ''' Each song entry splits on " - " into its title, artist and year, none of them padded.
    ''' </summary>
    <Fact>
    Public Sub EverySongEntrySplitsOnItsSeparator()
        ' Only keys starting with "Songs - " are taken, leaving the Generes and Artists lists out;
        ' SelectMany joins all song lists into one sequence, each class built anew.
        Dim lstSongs = dictOwnLists.Where(Function(p) p.Key.StartsWith("Songs - ")).SelectMany(Function(p) p.Value.Invoke())
        ' An entry fails if it lacks " - " or has bad spacing: a hyphen with a space after but
        ' none before (Song- Artist), a space before but none after (Song -Artist), two whitespace
        ' characters in a row, or whitespace at either end. A hyphen inside a word, as in
        ' Rock-A-Billy, matches neither branch. Assert.Empty lists every failing entry.
        Assert.Empty(lstSongs.Where(Function(s) Not s.Contains(" - ") OrElse Regex.IsMatch(s, "\S- |\s-\S|\s\s|^\s|\s$")))
    End Sub
End Class
