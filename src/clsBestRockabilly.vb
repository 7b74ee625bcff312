''' <summary>
''' Builds a fixed list of rockabilly recordings, each one a single string holding a title, then " -
''' ", then a performer. The one method creates a fresh List on every call and fills it with the
''' same 100 entries in the same order, so a list index is a stable position. No file, setting or
''' other member is read; all the content lives in the Add calls.
''' </summary>
Public Class clsBestRockabilly


    ''' <summary>
    ''' Returns the entries in insertion order, index 0 for the first Add and 99 for the last. Each
    ''' entry contains the separator " - " exactly once, so splitting on it yields two parts, title
    ''' then performer. Splitting on a bare comma or hyphen does not work the same way, because
    ''' titles and performers contain both.
    ''' </summary>
    Public Function BestRockAbilly() As List(Of String)
        Dim listBestRockabilly As New List(Of String)

        ' Index 0. Performer names are stored exactly as written in each entry, so the same act
        ' can appear in more than one form, and an exact string match on the performer part will
        ' not group them all.
        listBestRockabilly.Add("Blue Suede Shoes - Carl Perkins")
        listBestRockabilly.Add("Baby Let's Play House - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("One Hand Loose - Charlie Feathers With Jody and Jerry")
        listBestRockabilly.Add("Good Rockin' Tonight - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("Matchbox - Carl Perkins")
        listBestRockabilly.Add("The Train Kept A-Rollin' - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Bottle To The Baby - Charlie Feathers With Jody and Jerry")
        ' The performer part here contains a comma, so splitting this entry on commas would cut
        ' the performer text in two.
        listBestRockabilly.Add("That's All Right - Elvis Presley, Scotty and Bill")
        ' "Red Hot" is a prefix of "Red Hot Mama" further down, so a StartsWith or Contains search
        ' for "Red Hot" returns both entries.
        listBestRockabilly.Add("Red Hot - Billy Riley / Robert Gordon with Link Wray")
        listBestRockabilly.Add("Tear It Up - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Race With The Devil - Gene Vincent and His Blue Caps")
        listBestRockabilly.Add("Rock and Roll Ruby - Warren Smith")
        ' The " / " inside the performer part joins two acts in one string. It is not a second
        ' separator, so a split on " - " still gives exactly two parts.
        listBestRockabilly.Add("Rock Billy Boogie - Johnny Burnette and the Rock 'N' Roll Trio / Robert Gordon")
        listBestRockabilly.Add("Boppin' The Blues - Carl Perkins")
        listBestRockabilly.Add("Ooby Dooby - Roy Orbison")
        listBestRockabilly.Add("Flyin' Saucers Rock And Roll - Billy Riley / Robert Gordon with Link Wray")
        listBestRockabilly.Add("Honey Don't - Carl Perkins")
        listBestRockabilly.Add("Fujiyama Mama - Wanda Jackson")
        listBestRockabilly.Add("Mystery Train - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("Honey Hush - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Everybody's Trying To Be My Baby - Carl Perkins")
        listBestRockabilly.Add("Blue Moon Of Kentucky - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("Ubangi Stomp - Warren Smith")
        listBestRockabilly.Add("All Mama's Children - Carl Perkins")
        listBestRockabilly.Add("Rock This Town - Stray Cats")
        listBestRockabilly.Add("Stutterin' Papa - Buck Griffin")
        listBestRockabilly.Add("Sag, Drag and Fall - Sid King and the Five Strings")
        listBestRockabilly.Add("Rockin' Daddy - Sonny Fisher / Eddie Bond")
        listBestRockabilly.Add("Grandaddy's Rockin' - Mac Curtis")
        listBestRockabilly.Add("Dixie Fried - Carl Perkins")
        ' The hyphens in this title have no spaces around them, so only the " - " before the
        ' performer matches the separator.
        listBestRockabilly.Add("Bi-I-Bickey-Bi, Bo-Bo-Go - Gene Vincent and His Bluecaps")
        listBestRockabilly.Add("Lonesome Train - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Hoy Hoy - Collins Kids")
        listBestRockabilly.Add("Twenty Flight Rock - Eddie Cochran")
        listBestRockabilly.Add("Tongue-Tied Jill - Charlie Feathers With Jody and Jerry")
        listBestRockabilly.Add("Flip Flop Mama - Eddie Bond")
        listBestRockabilly.Add("Rock Around With Ollie Vee - Buddy Holly")
        listBestRockabilly.Add("Sweet Love On My Mind - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Hip Shakin' Mama - Jack Cochran")
        listBestRockabilly.Add("Woman Love - Gene Vincent and His Blue Caps")
        listBestRockabilly.Add("If I Had Me A Woman - Mac Curtis")
        listBestRockabilly.Add("Cast Iron Arm - Peanuts Wilson")
        listBestRockabilly.Add("Black Slacks - Joe Bennett and the Sparkletones")
        listBestRockabilly.Add("Baby She's Gone - Jack Scott")
        listBestRockabilly.Add("Drinkin' Wine Spo-Dee-O-Dee - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Duck Tail - Rudy Grayzell / Joe Clay")
        listBestRockabilly.Add("Gone, Gone, Gone - Carl Perkins")
        listBestRockabilly.Add("Wild Wild Women - Johnny Carroll")
        listBestRockabilly.Add("Whole Lotta Shakin' Goin' On - Roy Hall")
        listBestRockabilly.Add("I'm Left, You're Right, She's Gone - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("Red Hot Mama - Wayne Williams")
        listBestRockabilly.Add("Everybody's Loving My Baby - Charlie Feathers")
        listBestRockabilly.Add("Little Pig - Dale Hawkins / Polecats")
        listBestRockabilly.Add("Rock With Me Baby - Billy Riley")
        listBestRockabilly.Add("Hot Rock - Johnny Carroll")
        listBestRockabilly.Add("Ruby Pearl - Jackie Lee Cochran")
        listBestRockabilly.Add("Drugstore Rock And Roll - Janis Martin")
        listBestRockabilly.Add("We Wanna Boogie - Sonny Burgess")
        listBestRockabilly.Add("Get With It - Charlie Feathers With Jody and Jerry")
        listBestRockabilly.Add("Red Headed Woman - Sonny Burgess")
        listBestRockabilly.Add("Three Alley Cats - Roy Hall")
        listBestRockabilly.Add("You Ain't Treatin' Me Right - Mac Curtis")
        listBestRockabilly.Add("Rockin' Rollin' Stone - Andy Starr")
        listBestRockabilly.Add("All The Time - Sleepy LaBeef")
        ' This performer is written "and the Bluecaps", while other entries use "and His Blue
        ' Caps", so the two compare as different performer strings.
        listBestRockabilly.Add("Bluejean Bop - Gene Vincent and the Bluecaps")
        listBestRockabilly.Add("I Need A Man - Barbara Pittman")
        listBestRockabilly.Add("Hot Dog! That Made Him Mad - Wanda Jackson")
        listBestRockabilly.Add("All By Myself - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Believe What You Say - Ricky Nelson")
        listBestRockabilly.Add("Rock The Joint - Bill Haley with the Saddlemen")
        listBestRockabilly.Add("Come On Little Mama - Ray Harris")
        listBestRockabilly.Add("Pink Thunderbird - Gene Vincent and His Blue Caps")
        listBestRockabilly.Add("Sittin' On Top Of The World - Curtis Gordon")
        listBestRockabilly.Add("That Ain't Nothin' But Right - Mac Curtis")
        listBestRockabilly.Add("Skinny Jim - Eddie Cochran")
        listBestRockabilly.Add("Pretty Mama - Marty Robbins")
        listBestRockabilly.Add("Boppin' High School Baby - Don Willis")
        listBestRockabilly.Add("Your Baby Blue Eyes - Johnny Burnette and the Rock 'N' Roll Trio")
        listBestRockabilly.Add("Rock It - Thumper Jones")
        listBestRockabilly.Add("Lorraine - Buddy Covelle")
        listBestRockabilly.Add("Milkcow Blues Boogie - Elvis Presley, Scotty and Bill")
        listBestRockabilly.Add("Rakin' And Scrapin' - Dean Beard")
        listBestRockabilly.Add("Bang Bang - Janis Martin")
        listBestRockabilly.Add("Rock Crazy Baby - Art Adams")
        listBestRockabilly.Add("Jungle Rock - Hank Mizell")
        listBestRockabilly.Add("Pretty Bad Blues - Ronnie Self")
        listBestRockabilly.Add("Long Gone Daddy - Pat Cupp")
        listBestRockabilly.Add("Mama's Little Baby - Junior Thompson")
        listBestRockabilly.Add("You're My Big Baby Now - Roy Moss")
        listBestRockabilly.Add("Slow Down - Jack Earls")
        listBestRockabilly.Add("Shirley Lee - Bobby Lee Trammell")
        listBestRockabilly.Add("You Told A Fib - Gene Vincent and His Bluecaps")
        listBestRockabilly.Add("Bird Dog - Don Woody")
        listBestRockabilly.Add("Everybody's Movin' - Glen Glenn")
        listBestRockabilly.Add("If You Can't Rock Me - Strikes")
        listBestRockabilly.Add("Honey Bop - Wanda Jackson")
        listBestRockabilly.Add("Don't Be Gone Long - Bob Doss")
        listBestRockabilly.Add("Hey! Baby - Al Ferrier")
        listBestRockabilly.Add("Mercy - Collins Kids")
        ' Index 99, the last entry; Count on the returned list is 100.
        listBestRockabilly.Add("Sweet Rockin' Mama - Hi-Tombs")
        ' The list is returned with no copy kept here, so sorting or removing items changes only
        ' the caller's list.
        Return listBestRockabilly
    End Function

End Class
