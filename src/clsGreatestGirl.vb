' Builds and returns a fixed list of 100 girl-group songs, each formatted "Title - Artist (Year)".
' Every call creates a new list from hard-coded Add calls, and the class keeps no state between
' calls. The year in parentheses at the end is the only field beyond title and artist, and the
' entries are not arranged by year.
Option Explicit On
Option Strict On

''' <summary>
''' This class has no fields and no constructor logic, so each instance behaves identically.
''' </summary>
Public Class clsGreatestGirl

#Region "Public Methods"
    ''' <summary>
    ''' Entry positions follow the Add order: the first Add is index 0 and the last is index 99.
    ''' </summary>
    Public Function BestGirlBands() As List(Of String)
        ' This local list is the only storage, so each call pays for the full build. The caller
        ' may then change the result freely.
        Dim listString As New List(Of String)

        ' The year is always the last parenthesised group, so a parser should strip the trailing
        ' "(nnnn)" before splitting off the artist at the last " - ".
        listString.Add("Will You Love Me Tomorrow - Shirelles (1960)")
        listString.Add("Be My Baby - Ronettes (1963)")
        listString.Add("Chapel Of Love - Dixie Cups (1964)")
        ' The list jumps from 1964 back to 1957 here, so its order is not chronological. A caller
        ' wanting years in sequence must sort on the trailing year itself.
        listString.Add("Maybe - Chantels (1957)")
        listString.Add("He's So Fine - Chiffons (1962)")
        listString.Add("Jimmy Mack - Martha & the Vandellas (1967)")
        listString.Add("Please Mr. Postman - Marvelettes (1961)")
        listString.Add("Da Doo Ron Ron - Crystals (1963)")
        listString.Add("Leader Of The Pack - Shangri-Las (1964)")
        listString.Add("Stop! In The Name Of Love - Supremes (1965)")
        listString.Add("My Boyfriend's Back - Angels (1963)")
        listString.Add("Walking In The Rain - Ronettes (1964)")
        listString.Add("I Wanna Love Him So Bad - Jelly Beans (1964)")
        listString.Add("Come See About Me - Supremes (1964)")
        listString.Add("Tonight's The Night - Shirelles (1960)")
        listString.Add("Remember (Walkin' In The Sand) - Shangri-Las (1964)")
        listString.Add("Dedicated To The One I Love - Shirelles (1959)")
        listString.Add("One Fine Day - Chiffons (1963)")
        listString.Add("Chains - Cookies (1962)")
        listString.Add("Then He Kissed Me - Crystals (1963)")
        listString.Add("Uptown - Crystals (1962)")
        ' The hyphen in "4-5789" has no spaces around it, so a split on " - " leaves the title
        ' whole, while a split on "-" alone would cut it in two.
        listString.Add("Beechwood 4-5789 - Marvelettes (1962)")
        listString.Add("I Have a Boyfriend - Chiffons (1963)")
        listString.Add("Soldier Boy - Shirelles (1962)")
        listString.Add("He's A Rebel - Crystals (1962)")
        listString.Add("Baby Love - Supremes (1964)")
        listString.Add("A Lover's Concerto - Toys (1965)")
        listString.Add("Born Too Late - Poni-Tails (1958)")
        listString.Add("There's No Other - Crystals (1961)")
        listString.Add("Whenever A Teenager Cries - Reparata & The Delrons (1964)")
        listString.Add("Tell Him - Exciters (1962)")
        ' Some titles open with a parenthesised phrase, so only the final parenthesised group in
        ' the string holds the year.
        listString.Add("(Love Is Like A) Heat Wave - Martha & the Vandellas (1963)")
        listString.Add("The Kind Of Boy You Can't Forget - Raindrops (1963)")
        listString.Add("Baby I Love You - Ronettes (1963)")
        listString.Add("Don't Say Nothing Bad (About My Baby) - Cookies (1963)")
        listString.Add("He's Sure The Boy I Love - Crystals (1962)")
        listString.Add("Back In My Arms Again - Supremes (1965)")
        listString.Add("Mama Said - Shirelles (1961)")
        listString.Add("I Sold My Heart To The Junkman - Blue-Belles (1962)")
        listString.Add("What A Guy - Raindrops (1963)")
        listString.Add("Sally, Go 'Round The Roses - Jaynetts (1963)")
        listString.Add("Dancing In The Street - Martha & the Vandellas (1964)")
        listString.Add("I Met Him On A Sunday - Shirelles (1958)")
        listString.Add("Look In My Eyes - Chantels (1961)")
        listString.Add("Cry, Baby, Cry - Angels (1962)")
        listString.Add("(The Best Part Of) Breakin' Up - Ronettes (1964)")
        listString.Add("Nowhere To Run - Martha & the Vandellas (1965)")
        listString.Add("Baby It's You - Shirelles (1961)")
        listString.Add("Playboy - Marvelettes (1962)")
        listString.Add("Come And Get These Memories - Martha & the Vandellas (1963)")
        listString.Add("The Wah Watusi - Orlons (1962)")
        listString.Add("Mr. Lee - Bobbettes (1957)")
        listString.Add("Don't Hang Up - Orlons (1962)")
        ' The first literal ends with "the " including a space, and the joined entry reads "Patti
        ' LaBelle & the Bluebelles (1963)". This is index 53.
        listString.Add("Down The Aisle (Wedding Song) - Patti LaBelle & the " & _
        "Bluebelles (1963)")
        listString.Add("Don't Mess With Bill - Marvelettes (1965)")
        listString.Add("Sweet Talkin' Guy - Chiffons (1966)")
        listString.Add("Quicksand - Martha & the Vandellas (1963)")
        listString.Add("Too Many Fish In The Sea - Marvelettes (1964)")
        listString.Add("I Hear A Symphony - Supremes (1965)")
        listString.Add("The 81 - Candy & The Kisses (1964)")
        listString.Add("Lollipop - Chordettes (1958)")
        listString.Add("Foolish Little Girl - Shirelles (1963)")
        listString.Add("Baby Toys - Toys (1966)")
        listString.Add("South Street - Orlons (1963)")
        ' The title starts with an apostrophe. Ordinal sorting places it before titles that start
        ' with a letter, because an apostrophe has a lower character code.
        listString.Add("'Til - Angels (1961)")
        listString.Add("I Love You So - Chantels (1958)")
        ' The first literal ends in " - " with its trailing space, and the joined string reads
        ' "... His Eyes - Supremes (1963)".
        listString.Add("When The Lovelight Starts Shining Through His Eyes - " & _
        "Supremes (1963)")
        listString.Add("Boys - Shirelles (1960)")
        listString.Add("He's Gone - Chantels (1957)")
        listString.Add("My World Is Empty Without You - Supremes (1965)")
        listString.Add("Iko Iko - Dixie Cups (1965)")
        listString.Add("My One And Only Jimmy Boy - Girlfriends (1963)")
        listString.Add("The Plea - Chantels (1957)")
        listString.Add("People Say - Dixie Cups (1964)")
        listString.Add("Popsicles And Icicles - Murmaids (1963)")
        listString.Add("Give Him A Great Big Kiss - Shangri-Las (1965)")
        listString.Add("Do I Love You? - Ronettes (1964)")
        listString.Add("Goodnight, Baby - Butterflys (1964)")
        listString.Add("I Can Never Go Home Anymore - Shangri-Las (1965)")
        listString.Add("He's Got The Power - Exciters (1963)")
        listString.Add("Needle In A Haystack - Velvelettes (1964)")
        listString.Add("Where Did Our Love Go - Supremes (1964)")
        listString.Add("The Hunter Gets Captured by the Game - Marvelettes (1967)")
        listString.Add("He Was Really Sayin' Somethin' - Velvelettes (1965)")
        listString.Add("Down The Aisle Of Love - Quintones (1958)")
        listString.Add("Oop Shoop - Shirley Gunter & The Queens (1954)")
        listString.Add("I Never Dreamed - Cookies (1964)")
        listString.Add("Cry Baby - Bonnie Sisters (1955)")
        listString.Add("One Wonderful Night - Honey Bees (1964)")
        listString.Add("Baby, Baby I Still Love You - Cinderellas (1964)")
        listString.Add("Please Don't Wake Me - Cinderellas (1964)")
        listString.Add("Disappointed Bride - Hearts (1956)")
        listString.Add("Lonely Nights - Hearts (1955)")
        listString.Add("In Paradise - Cookies (1956)")
        listString.Add("It's Gonna Take A Miracle - Royalettes (1965)")
        listString.Add("Society Girl - Rag Dolls (1964)")
        listString.Add("You Keep Me Hangin' On - Supremes (1966)")
        listString.Add("Alone - Shepherd Sisters (1957)")
        listString.Add("Lullaby Of The Bells - Deltairs (1957)")
        ' This is index 99, the last entry: 102 source lines minus the two continuation lines give
        ' 100 items.
        listString.Add("Garden Of Eden - Hamilton Sisters (1954)")


        ' The filled list is returned, and no reference to it stays in the class.
        Return listString
    End Function

#End Region

End Class
