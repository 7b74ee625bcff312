''' <summary>
''' The class has no fields, so every instance returns the same content and any new instance will do
''' for calling Best500POP.
''' </summary>
Public Class cls500BestPOP

    ''' <summary>
    ''' Builds a new list on every call, so a caller may add, remove or sort the result without
    ''' changing what the next call returns. The result always holds exactly 500 entries, kept in
    ''' the order they are added below, and is never empty. Each entry is a single string naming
    ''' title, artist and year, with " - " between the parts.
    ''' </summary>
    Public Function Best500POP() As List(Of String)
        ' The list is created without a capacity argument, so its internal array starts small and
        ' is reallocated as the Add calls below push the count past it. Nothing is shared with
        ' earlier calls because New runs each time the function does.
        Dim best500 As New List(Of String)

        ' Every entry ends with a four-digit year, so the last four characters always give the
        ' year. For example, "Respect - Aretha Franklin - 1967" yields "1967".
        best500.Add("In The Mood - Glenn Miller - 1939")

        ' Positions are zero-based and follow the order of the Add calls, so this entry is
        ' best500(1) and the In The Mood entry is best500(0). Moving or inserting a line shifts
        ' the index of every entry after it.
        best500.Add("White Christmas - Bing Crosby - 1942")

        best500.Add("God Bless America - Kate Smith - 1939")

        ' Periods occur inside names, as "B." does here, so a period never marks the end of a
        ' field. Only the " - " separator, with a space on each side, divides title, artist and
        ' year.
        best500.Add("Johnny B. Goode - Chuck Berry - 1958")

        best500.Add("Respect - Aretha Franklin - 1967")

        best500.Add("Over The Rainbow - Judy Garland - 1939")

        best500.Add("Louie Louie - Kingsmen - 1963")

        best500.Add("Yesterday - Beatles - 1965")

        best500.Add("I Heard It Through The Grapevine - Marvin Gaye - 1968")

        ' The title opens with "(", whose character code is lower than any letter, so an ordinal
        ' sort of the list puts this entry ahead of titles that begin with letters. A
        ' culture-aware sort may order such punctuation differently.
        best500.Add("(I Can't Get No) Satisfaction - Rolling Stones - 1965")

        ' The "&" is stored as a plain character, so writing this entry into XML or HTML text
        ' needs it escaped as &amp; or the markup will not parse.
        best500.Add("Rock Around The Clock - Bill Haley & His Comets - 1954")

        best500.Add("Jailhouse Rock - Elvis Presley - 1957")

        ' In a Visual Basic string literal, "" stands for one double-quote character, so the
        ' stored text is Nat "King" Cole with literal quotes. The same applies to every entry
        ' written with doubled quotes, such as Take The "A" Train.
        best500.Add("The Christmas Song - Nat ""King"" Cole - 1946")

        best500.Add("I Will Survive - Gloria Gaynor - 1978")

        best500.Add("My Way - Frank Sinatra - 1969")

        best500.Add("God Bless The Child - Billie Holiday - 1941")

        best500.Add("Hound Dog - Elvis Presley - 1956")

        best500.Add("Like A Rolling Stone - Bob Dylan - 1965")

        ' The apostrophe in Cheatin' would end a single-quoted SQL literal early. An entry placed
        ' into SQL text therefore needs each apostrophe doubled or must be passed as a parameter,
        ' and many entries contain apostrophes.
        best500.Add("Your Cheatin' Heart - Hank Williams - 1953")

        ' The title holds two commas and square brackets. Writing entries as unquoted
        ' comma-separated values would split this line into separate fields at each "Sing," before
        ' the artist is reached.
        best500.Add("Sing, Sing, Sing (With A Swing) [Live at Carnegie Hall] - Benny Goodman - 1938")

        best500.Add("Good Vibrations - Beach Boys - 1966")

        best500.Add("My Girl - Temptations - 1964")

        best500.Add("Mack The Knife - Bobby Darin - 1959")

        best500.Add("Billie Jean - Michael Jackson - 1982")

        best500.Add("Stairway to Heaven - Led Zeppelin - 1971")

        best500.Add("Hey Jude - Beatles - 1968")

        best500.Add("You've Lost That Lovin' Feeling - Righteous Brothers - 1964")

        best500.Add("Celebration - Kool & The Gang - 1980")

        best500.Add("Swanee - Al Jolson - 1920")

        best500.Add("West End Blues - Louis Armstrong - 1928")

        best500.Add("Take The ""A"" Train - Duke Ellington - 1941")

        best500.Add("Stardust - Artie Shaw - 1940")

        ' With 1897 the years reach back before 1900. A check that rejects years below 1900 would
        ' drop this entry, even though its last four characters parse as a valid integer.
        best500.Add("The Stars And Stripes Forever - John Philip Sousa's Band - 1897")

        best500.Add("Stand By Me - Ben E. King - 1961")

        ' Hyphens without spaces appear inside titles and artists, as in Tutti-Frutti. Splitting
        ' on "-" alone would give "Tutti", "Frutti " and so on, so the separator must include the
        ' spaces on both sides.
        best500.Add("Tutti-Frutti - Little Richard - 1955")

        best500.Add("Don't Be Cruel - Elvis Presley - 1956")

        best500.Add("Silent Night, Holy Night - Bing Crosby - 1935")

        best500.Add("Minnie The Moocher - Cab Calloway - 1931")

        best500.Add("Papa's Got A Brand New Bag - James Brown - 1965")

        best500.Add("Bo Diddley - Bo Diddley - 1955")

        best500.Add("Jambalaya (On The Bayou) - Hank Williams - 1952")

        best500.Add("Georgia On My Mind - Ray Charles - 1960")

        best500.Add("Maybellene - Chuck Berry - 1955")

        best500.Add("Blowin' In The Wind - Bob Dylan - 1963")

        ' This title itself contains " - ", so splitting this entry on that separator gives four
        ' parts instead of three: "I Pagliacci", "Vesti La Giubba", the artist and the year.
        ' Reading the year and artist from the end of the split, not the start, keeps the title
        ' whole.
        best500.Add("I Pagliacci - Vesti La Giubba - Enrico Caruso - 1904")

        best500.Add("Strange Fruit - Billie Holiday - 1939")

        best500.Add("Heartbreak Hotel - Elvis Presley - 1956")

        best500.Add("Earth Angel - Penguins - 1954")

        ' Capitalisation varies across titles: this one has a lowercase "to", while Born To Be
        ' Alive capitalises it. A case-sensitive search for "Born To" finds that entry but not
        ' this one, while StringComparison.OrdinalIgnoreCase finds both.
        best500.Add("Born to Run - Bruce Springsteen - 1975")

        best500.Add("The Twist - Chubby Checker - 1960")

        best500.Add("Stayin' Alive - Bee Gees - 1977")

        best500.Add("What's Going On - Marvin Gaye - 1971")

        best500.Add("She Loves You - Beatles - 1963")

        best500.Add("Rock-A-Bye Your Baby With A Dixie Melody - Al Jolson - 1918")

        best500.Add("What'd I Say - Ray Charles - 1959")

        best500.Add("I've Got You Under My Skin - Frank Sinatra - 1956")

        best500.Add("Whole Lot of Shakin' Going On - Jerry Lee Lewis - 1957")

        best500.Add("A Day In The Life - Beatles - 1967")

        ' The guest artist is marked with "feat." here, while other entries use "featuring",
        ' "with" or parentheses. A search for "featuring" in the artist part therefore misses this
        ' entry.
        best500.Add("Rhapsody In Blue - Paul Whiteman feat. George Gershwin - 1924")

        best500.Add("Take Me Out To The Ball Game - Haydn Quartet - 1908")

        best500.Add("Ain't Misbehavin' - Fats Waller - 1929")

        best500.Add("Crazy - Patsy Cline - 1961")

        best500.Add("Superstition - Stevie Wonder - 1972")

        best500.Add("Unforgettable - Nat ""King"" Cole - 1951")

        best500.Add("Proud Mary - Creedence Clearwater Revival - 1969")

        best500.Add("Rapper's Delight - Sugarhill Gang - 1979")

        best500.Add("I Left My Heart In San Francisco - Tony Bennett - 1962")

        ' Each solo Bing Crosby entry spells the artist identically, so grouping by exact artist
        ' text collects them all. The exception is the joint credit with the Andrews Sisters,
        ' whose artist text differs.
        best500.Add("Swinging On A Star - Bing Crosby - 1944")

        ' Band names joined with " and the " sit whole in the artist part. The artist field for
        ' this entry is the full text "Bob Marley and the Wailers", not just the leading name.
        best500.Add("No Woman, No Cry - Bob Marley and the Wailers - 1974")

        best500.Add("Crossroads Blues - Robert Johnson - 1937")

        best500.Add("This Land Is Your Land - Woody Guthrie - 1947")

        best500.Add("I'm So Lonesome I Could Cry - Hank Williams - 1949")

        best500.Add("Moonlight Serenade - Glenn Miller - 1939")

        best500.Add("Shout - Isley Brothers - 1959")

        ' Digits can appear in the artist part, as "5" does here, so the year cannot be found by
        ' taking the first run of digits. The last four characters give 1969.
        best500.Add("I Want You Back - Jackson 5 - 1969")

        best500.Add("I Walk The Line - Johnny Cash - 1956")

        best500.Add("Good Rockin' Tonight - Wynonie Harris - 1948")

        best500.Add("You Really Got Me - Kinks - 1964")

        best500.Add("Why Do Fools Fall In Love - Frankie Lymon & the Teenagers - 1955")

        best500.Add("I Want To Hold Your Hand - Beatles - 1963")

        best500.Add("A Change Is Gonna Come - Sam Cooke - 1964")

        best500.Add("Imagine - John Lennon - 1971")

        best500.Add("Day-O (Banana Boat Song) - Harry Belafonte - 1956")

        best500.Add("Shake, Rattle And Roll - Joe Turner - 1954")

        best500.Add("Where Did Our Love Go - Supremes - 1964")

        best500.Add("(Sittin' On) The Dock Of The Bay - Otis Redding - 1968")

        best500.Add("Blue Suede Shoes - Carl Perkins - 1956")

        ' Three commas sit in this title. Anything that treats commas as separators must quote the
        ' entry, since the artist and year come after them.
        best500.Add("Please, Please, Please - James Brown and the Famous Flames - 1956")

        best500.Add("If I Didn't Care - Ink Spots - 1939")

        best500.Add("Sixty Minute Man - Billy Ward and the Dominoes - 1951")

        best500.Add("Twist And Shout - Beatles - 1963")

        best500.Add("You Always Hurt The One You Love - Mills Brothers - 1944")

        best500.Add("Mood Indigo - Duke Ellington - 1930")

        best500.Add("Will You Love Me Tomorrow - Shirelles - 1960")

        best500.Add("Be My Baby - Ronettes - 1963")

        best500.Add("When A Man Loves A Woman - Percy Sledge - 1966")

        best500.Add("Blueberry Hill - Fats Domino - 1956")

        best500.Add("One O'Clock Jump - Count Basie - 1937")

        ' "# 1" puts a number and a "#" inside the title. A "#" begins a fragment in a URL, so
        ' this entry must be percent-encoded before it is used in a link. The year still comes
        ' from the end, giving 1928.
        best500.Add("T For Texas (Blue Yodel # 1) - Jimmie Rodgers - 1928")

        best500.Add("Green Onions - Booker T. & the MG's - 1962")

        best500.Add("Rudolph, The Red-Nosed Reindeer - Gene Autry - 1949")

        best500.Add("The Great Pretender - Platters - 1955")

        ' This has the same title as the Bing Crosby "White Christmas" entry and differs only in
        ' artist and year. A lookup keyed on title alone would merge the two. "Crazy" likewise
        ' appears twice, once by Patsy Cline and once by Gnarls Barkley, so only the full string
        ' tells such entries apart.
        best500.Add("White Christmas - Drifters featuring Clyde McPhatter - 1954")

        best500.Add("You Send Me - Sam Cooke - 1957")

        best500.Add("Boogie Woogie Bugle Boy - Andrews Sisters - 1941")

        best500.Add("That'll Be The Day - Buddy Holly and the Crickets - 1957")

        best500.Add("A Hard Day's Night - Beatles - 1964")

        best500.Add("Caldonia Boogie - Louis Jordan - 1945")

        best500.Add("Wabash Cannon Ball - Roy Acuff - 1938")

        best500.Add("All Shook Up - Elvis Presley - 1957")

        best500.Add("Under The Boardwalk - Drifters - 1964")

        best500.Add("Sunshine Of Your Love - Cream - 1967")

        best500.Add("The Loco-Motion - Little Eva - 1962")

        best500.Add("So What - Miles Davis - 1959")

        best500.Add("Bohemian Rhapsody - Queen - 1975")

        best500.Add("In The Midnight Hour - Wilson Pickett - 1965")

        best500.Add("Only The Lonely - Roy Orbison - 1960")

        best500.Add("People Get Ready - Impressions - 1965")

        best500.Add("Tennessee Waltz - Patti Page - 1950")

        best500.Add("Up On The Roof - Drifters - 1962")

        best500.Add("You Keep Me Hangin' On - Supremes - 1966")

        best500.Add("The Tracks Of My Tears - Miracles - 1965")

        best500.Add("Rock And Roll, Part 2 - Gary Glitter - 1972")

        best500.Add("Long Tall Sally - Little Richard - 1956")

        best500.Add("Cry - Johnnie Ray - 1951")

        ' "Rocket 88" ends its title with digits, but " - " and the artist follow them. Only the
        ' final four characters, "1951", are read as the year.
        best500.Add("Rocket 88 - Jackie Brenston with Ike Turner's Band - 1951")

        best500.Add("Something - Beatles - 1969")

        best500.Add("American Pie - Don McLean - 1971")

        best500.Add("Roll Over Beethoven - Chuck Berry - 1956")

        best500.Add("In The Still Of The Nite - Five Satins - 1956")

        best500.Add("Super Freak - Rick James - 1981")

        best500.Add("Theme From Shaft - Isaac Hayes - 1971")

        best500.Add("A Whiter Shade Of Pale - Procol Harum - 1967")

        best500.Add("That's Life - Frank Sinatra - 1966")

        best500.Add("I Can't Stop Loving You - Ray Charles - 1962")

        best500.Add("Light My Fire - Doors - 1967")

        best500.Add("Soul Man - Sam & Dave - 1967")

        best500.Add("Purple Haze - Jimi Hendrix - 1967")

        ' This entry contains "/", which Windows does not allow in file or folder names. "?" and
        ' the double quote appear in other entries and are not allowed there either. Any code that
        ' turns an entry into a path has to replace these characters first.
        best500.Add("We Will Rock You/We Are the Champions - Queen - 1977")

        best500.Add("Strawberry Fields Forever - Beatles - 1967")

        best500.Add("Let's Get It On - Marvin Gaye - 1973")

        best500.Add("Hotel California - Eagles - 1976")

        best500.Add("In The Jailhouse Now - Jimmie Rodgers - 1928")

        best500.Add("(Love Is Like A) Heat Wave - Martha and the Vandellas - 1963")

        best500.Add("Y.M.C.A. - Village People - 1978")

        best500.Add("House Of The Rising Sun - Animals - 1964")

        best500.Add("I Just Want To Make Love To You - Muddy Waters - 1954")

        best500.Add("Take Five - Dave Brubeck - 1959")

        best500.Add("The Times They Are A-Changin' - Bob Dylan - 1964")

        ' Artist names are stored as written for each recording, not in one fixed form. Elvis
        ' Presley also appears as "Elvis Presley with Scotty and Bill", and both "Beatles" and
        ' "The Beatles" occur. Grouping by the exact artist text therefore treats these as
        ' different artists.
        best500.Add("That's All Right - Elvis Presley with Scotty and Bill - 1954")

        best500.Add("Oh. Pretty Woman - Roy Orbison - 1964")

        ' This artist is written with "and", while Simon & Garfunkel appears with "&" in other
        ' entries. Grouping by exact artist text counts them as two different artists.
        best500.Add("Bridge Over Troubled Water - Simon and Garfunkel - 1970")

        best500.Add("Lover Man (Oh Where Can You Be) - Billie Holiday - 1945")

        best500.Add("Get Up (I Feel Like Being A) Sex Machine - James Brown - 1970")

        best500.Add("Peggy Sue - Buddy Holly - 1957")

        best500.Add("Summertime Blues - Eddie Cochran - 1958")

        best500.Add("Goodnite Sweetheart Goodnite - Spaniels - 1954")

        best500.Add("Pledging My Love - Johnny Ace - 1954")

        best500.Add("Space Oddity - David Bowie - 1969")

        best500.Add("Mr. Tambourine Man - Byrds - 1965")

        best500.Add("Dancing In The Street - Martha and the Vandellas - 1964")

        best500.Add("You've Really Got A Hold On Me - Miracles - 1962")

        best500.Add("Sweet Home Alabama - Lynyrd Skynyrd - 1974")

        best500.Add("Can The Circle Be Unbroken (Bye And Bye) - Carter Family - 1935")

        best500.Add("Daddy's Little Girl - Mills Brothers - 1950")

        best500.Add("Sixteen Tons - Tennessee Ernie Ford - 1955")

        best500.Add("My Generation - The Who - 1965")

        best500.Add("The Prisoner's Song - Vernon Dalhart - 1925")

        best500.Add("The St. Louis Blues - Bessie Smith - 1925")

        best500.Add("How High The Moon - Les Paul & Mary Ford - 1951")

        best500.Add("Unchained Melody - Righteous Brothers - 1965")

        best500.Add("Stand By Your Man - Tammy Wynette - 1968")

        best500.Add("The Wanderer - Dion - 1961")

        best500.Add("Runaround Sue - Dion - 1961")

        best500.Add("Smells Like Teen Spirit - Nirvana - 1991")

        best500.Add("For What It's Worth - Buffalo Springfield - 1966")

        best500.Add("I'll Take You There - The Staple Singers - 1972")

        best500.Add("Never My Love - Association - 1967")

        best500.Add("The Message - Grandmaster Flash & The Furious Five - 1982")

        best500.Add("Everyday People - Sly and the Family Stone - 1968")

        best500.Add("Ol' Man River - Paul Robeson - 1928")

        best500.Add("For Your Precious Love - Jerry Butler & the Impressions - 1958")

        best500.Add("Walk On By - Dionne Warwick - 1964")

        ' The "/" here lies inside the artist part, so splitting the entry on "/" cuts the artist
        ' in two. The " - " split still leaves it as one field.
        best500.Add("The Girl From Ipanema - Stan Getz/Atrud Gilberto - 1964")

        best500.Add("Crying In The Chapel - Orioles - 1953")

        best500.Add("Great Balls Of Fire - Jerry Lee Lewis - 1957")

        best500.Add("Smoke on the Water - Deep Purple - 1972")

        best500.Add("Won't Get Fooled Again - The Who - 1971")

        best500.Add("Be-Bop-A-Lula - Gene Vincent and the Bluecaps - 1956")

        best500.Add("The Sounds Of Silence - Simon & Garfunkel - 1965")

        best500.Add("Paper Doll - Mills Brothers - 1943")

        best500.Add("Hoochie Coochie Man - Muddy Waters - 1954")

        best500.Add("The Harder They Come - Jimmy Cliff - 1972")

        best500.Add("On Broadway - Drifters - 1963")

        best500.Add("Whole Lotta Love - Led Zeppelin - 1969")

        best500.Add("Sympathy For The Devil - Rolling Stones - 1968")

        best500.Add("Koko - Charlie Parker - 1945")

        ' Parentheses appear in the artist part as well as in titles. Removing every parenthesised
        ' span from the whole entry would change this artist to "Les Brown", not just trim a
        ' title.
        best500.Add("Sentimental Journey - Les Brown (Doris Day) - 1945")

        best500.Add("April In Paris - Count Basie - 1955")

        best500.Add("Folsom Prison Blues - Johnny Cash - 1955")

        ' The colon in this title is another character Windows forbids in file names, and in a
        ' path it can be read as a drive or stream marker, so it needs replacing too.
        best500.Add("Suite: Judy Blue Eyes - Crosby, Stills & Nash - 1969")

        best500.Add("When Doves Cry - Prince - 1984")

        best500.Add("Work With Me Annie - Hank Ballard and the Midnighters - 1954")

        best500.Add("Rock Your Baby - George McCrae - 1974")

        best500.Add("Don't Worry Baby - Beach Boys - 1964")

        best500.Add("Ain't Too Proud To Beg - Temptations - 1966")

        best500.Add("Family Affair - Sly and the Family Stone - 1971")

        best500.Add("Hey Good Lookin' - Hank Williams - 1951")

        best500.Add("Tear The Roof Off The Sucker (Give Up the Funk) - Parliament - 1976")

        best500.Add("Flying Home - Lionel Hampton - 1942")

        best500.Add("Shotgun - Jr. Walker & the All-Stars - 1965")

        best500.Add("Honky Tonk - Bill Doggett - 1956")

        best500.Add("Walk, Don't Run - Ventures - 1960")

        best500.Add("There Goes My Baby - Drifters - 1959")

        best500.Add("Stay - Maurice Williams & the Zodiacs - 1960")

        best500.Add("The Grand Old Rag (You're A Grand Old Flag) - Billy Murray - 1906")

        best500.Add("Walking The Floor Over You - Ernest Tubb - 1941")

        best500.Add("Bring It On Home To Me - Sam Cooke - 1962")

        best500.Add("Too Young - Nat ""King"" Cole - 1951")

        best500.Add("Bye Bye Love - Everly Brothers - 1957")

        best500.Add("Lawdy Miss Clawdy - Lloyd Price - 1952")

        best500.Add("Makin' Whoopee - Eddie Cantor - 1928")

        best500.Add("Nights In White Satin - Moody Blues - 1967")

        best500.Add("It's Too Soon To Know - Orioles - 1948")

        ' Drifters entries carry either plain "Drifters" or "Drifters featuring Clyde McPhatter".
        ' Counting entries per artist by exact text gives separate totals for the two forms.
        best500.Add("Money Honey - Drifters featuring Clyde McPhatter - 1953")

        best500.Add("Superfly - Curtis Mayfield - 1972")

        best500.Add("Stormy Weather - Ethel Waters - 1933")

        best500.Add("Body And Soul - Coleman Hawkins - 1939")

        best500.Add("Casey Jones - American Quartet featuring Billy Murray - 1910")

        best500.Add("The Thrill Is Gone - B.B. King - 1969")

        best500.Add("I Only Have Eyes For You - Flamingos - 1959")

        best500.Add("California Girls - Beach Boys - 1965")

        best500.Add("I Got You (I Feel Good) - James Brown - 1965")

        best500.Add("It's Now Or Never - Elvis Presley - 1960")

        best500.Add("I'm In The Mood For Love - Louis Armstrong - 1935")

        best500.Add("Sh-Boom - Chords - 1954")

        best500.Add("Watermelon Man - Mongo Santamaria - 1963")

        best500.Add("Chattanooga Choo Choo - Glenn Miller (Tex Beneke and the Modernaires) - 1941")

        ' AC/DC carries a "/" inside the artist name itself. Replacing "/" for file names
        ' therefore changes the artist text as well as titles such as the Queen entry.
        best500.Add("You Shook Me All Night Long - AC/DC - 1980")

        best500.Add("Layla - Derek and the Dominos - 1970")

        best500.Add("Get Your Kicks On Route 66 - Nat ""King"" Cole - 1946")

        best500.Add("Choo Choo Ch'Boogie - Louis Jordan - 1946")

        best500.Add("Walk This Way - Aerosmith - 1975")

        best500.Add("Cold Cold Heart - Hank Williams - 1951")

        best500.Add("Let's Stay Together - Al Green - 1971")

        best500.Add("Chances Are - Johnny Mathis - 1957")

        best500.Add("Reach Out, I'll Be There - Four Tops - 1966")

        best500.Add("Have Mercy Baby - Billy Ward and the Dominoes - 1952")

        best500.Add("Jingle Bell Rock - Bobby Helms - 1957")

        best500.Add("I Will Always Love You - Whitney Houston - 1992")

        best500.Add("Gimme Some Lovin' - Spencer Davis Group - 1966")

        best500.Add("Me And Bobby McGee - Janis Joplin - 1971")

        best500.Add("Mardi Gras In New Orleans - Professor Longhair - 1950")

        best500.Add("Begin The Beguine - Artie Shaw - 1938")

        best500.Add("Whatever Will Be, Will Be - Doris Day - 1956")

        best500.Add("La Bamba - Ritchie Valens - 1958")

        best500.Add("Killing Me Softly With His Song - Roberta Flack - 1973")

        best500.Add("Nel Blu Dipinto Di Blu (Volare) - Domenico Modugno - 1958")

        best500.Add("I'll Be Seeing You - Bing Crosby - 1944")

        best500.Add("One For My Baby - Frank Sinatra - 1958")

        best500.Add("I've Got A Woman - Ray Charles - 1954")

        best500.Add("Crazy Blues - Mamie Smith - 1920")

        best500.Add("That's Amore - Dean Martin - 1953")

        best500.Add("Jumpin' Jack Flash - Rolling Stones - 1968")

        best500.Add("Good Golly Miss Molly - Little Richard - 1958")

        ' The title holds "...", three periods in a row, plus an apostrophe. Code that collapses
        ' repeated punctuation or cuts text at the first period alters this title.
        best500.Add("Je T'aime ...Moi Non Plus - Jane Birkin & Serge Gainsbourg - 1969")

        best500.Add("At Last - Etta James - 1960")

        best500.Add("I Got You Babe - Sonny & Cher - 1965")

        best500.Add("Boogie Chillen' - John Lee Hooker - 1948")

        best500.Add("Crimson And Clover - Tommy James & Shondells - 1968")

        best500.Add("Ain't It A Shame - Fats Domino - 1955")

        best500.Add("New San Antonio Rose - Bob Wills and His Texas Playboys - 1940")

        best500.Add("Dust My Broom - Elmore James - 1951")

        best500.Add("Manish Boy - Muddy Waters - 1955")

        best500.Add("Mystery Train - Elvis Presley with Scotty and Bill - 1955")

        best500.Add("Smokestack Lightnin' - Howlin' Wolf - 1956")

        best500.Add("You Made Me Love You, I Didn't Want To Do It - Al Jolson - 1913")

        best500.Add("Blue Moon Of Kentucky - Bill Monroe - 1947")

        best500.Add("Beat It - Michael Jackson - 1982")

        best500.Add("My Blue Heaven - Gene Austin - 1927")

        best500.Add("God Only Knows - Beach Boys - 1966")

        best500.Add("Fever - Little Willie John - 1956")

        ' The "?" ends the title. If the entry is put into a URL query without encoding, the text
        ' after it is read as query data rather than as part of the title.
        best500.Add("Why Don't You Do Right? - Benny Goodman (Peggy Lee) - 1942")

        best500.Add("Sonny Boy - Al Jolson - 1928")

        best500.Add("Surfin' U.S.A. - Beach Boys - 1963")

        best500.Add("Planet Rock - Afrika Bambaataa & the Soulsonic Force - 1982")

        best500.Add("You Belong To Me - Jo Stafford - 1952")

        best500.Add("Call It Stormy Monday (But Tuesday Is Just As Bad) - T-Bone Walker - 1947")

        best500.Add("It's Too Late - Carole King - 1971")

        best500.Add("Rockin' Around The Christmas Tree - Brenda Lee - 1958")

        best500.Add("It's Like That - Run-D.M.C. - 1983")

        ' Titles may contain both a comma and a colon, as here with "Part 1:". Code that needs a
        ' usable file name or CSV field has to handle both characters in the one entry.
        best500.Add("A Love Supreme, Part 1: Acknowledgement - John Coltrane - 1965")

        best500.Add("I'll Never Smile Again - Tommy Dorsey (Frank Sinatra and the Pied Pipers) - 1940")

        best500.Add("Paranoid - Black Sabbath - 1970")

        best500.Add("Baby What You Want Me To Do - Jimmy Reed - 1959")

        best500.Add("Honky Tonk Women - Rolling Stones - 1969")

        best500.Add("Michelle - Beatles - 1965")

        best500.Add("A Natural Woman (You Make Me Feel Like) - Aretha Franklin - 1967")

        best500.Add("Please Come Home For Christmas - Charles Brown - 1960")

        best500.Add("I'm A Believer - Monkees - 1966")

        best500.Add("I Get Around - Beach Boys - 1964")

        best500.Add("Just My Imagination - Temptations - 1971")

        best500.Add("End Of The Road - Boyz II Men - 1992")

        best500.Add("I Can't Get Started - Bunny Berigan - 1937")

        best500.Add("A Tisket, A Tasket - Ella Fitzgerald with Chick Webb's Orchestra - 1938")

        best500.Add("Riders In The Sky (A Cowboy Legend) - Vaughn Monroe - 1949")

        best500.Add("The Breaks - Kurtis Blow - 1980")

        best500.Add("Truckin' - Grateful Dead - 1970")

        best500.Add("Let Me Call You Sweetheart - Peerless Quartet - 1911")

        best500.Add("Dreams - Fleetwood Mac - 1977")

        ' The title contains "(2001)", four digits that are not the year. A search for the first
        ' four-digit number would return 2001, while the last four characters give the year 1972.
        best500.Add("Also Sprach Zarathustra (2001) - Deodato - 1972")

        best500.Add("Moody Mood For Love - King Pleasure - 1952")

        best500.Add("Real Love - Mary J. Blige - 1992")

        best500.Add("Peace Be Still - Rev. James Cleveland - 1962")

        best500.Add("Somebody To Love - Jefferson Airplane - 1967")

        best500.Add("All Or Nothing At All - Frank Sinatra with Harry James - 1939")

        best500.Add("Another Brick in the Wall, Part 2 - Pink Floyd - 1979")

        best500.Add("Every Breath You Take - Police - 1983")

        best500.Add("Don't Be That Way - Benny Goodman - 1938")

        best500.Add("What I Like About You - Romantics - 1979")

        ' Each doubled quote becomes one quote, so the stored title has "Rocky" in quotes.
        ' Serialising the entry to JSON needs those quotes escaped as \" or the output is invalid.
        best500.Add("Gonna Fly Now (Theme From ""Rocky"") - Bill Conti - 1976")

        best500.Add("People - Barbra Streisand - 1964")

        best500.Add("Straighten Up And Fly Right - Nat ""King"" Cole - 1944")

        best500.Add("California Dreamin' - Mamas & Papas - 1965")

        best500.Add("Think - Aretha Franklin - 1968")

        best500.Add("Alexander's Ragtime Band - Arthur Collins and Byron Harland - 1911")

        best500.Add("I've Been Loving You Too Long - Otis Redding - 1965")

        best500.Add("London Calling - The Clash - 1979")

        best500.Add("El Paso - Marty Robbins - 1959")

        best500.Add("The Hucklebuck - Paul Williams - 1949")

        best500.Add("I Can't Help Myself - Four Tops - 1965")

        best500.Add("Some Of These Days - Sophie Tucker - 1911")

        best500.Add("Can't Help Falling In Love - Elvis Presley - 1961")

        best500.Add("Pennies From Heaven - Bing Crosby - 1936")

        best500.Add("For Your Love - Yardbirds - 1965")

        best500.Add("Move On Up A Little Higher - Mahalia Jackson - 1947")

        best500.Add("Come Go With Me - Del-Vikings - 1956")

        best500.Add("I'm Sorry - Brenda Lee - 1960")

        best500.Add("Subterranean Homesick Blues - Bob Dylan - 1965")

        best500.Add("Three O'Clock Blues - B.B. King - 1951")

        best500.Add("Papa Was a Rollin' Stone - Temptations - 1972")

        best500.Add("Paradise by the Dashboard Light - Meat Loaf - 1977")

        best500.Add("Sweet Child O' Mine - Guns N' Roses - 1987")

        best500.Add("Lean on Me - Bill Withers - 1972")

        best500.Add("Blues In The Night - Jimmie Lunceford (Willie Smith) - 1942")

        best500.Add("Sukiyaki - Kyu Sakamoto - 1961")

        best500.Add("With Or Without You - U2 - 1987")

        best500.Add("Sherry - Four Seasons - 1962")

        best500.Add("Night Train - Jimmy Forrest - 1952")

        best500.Add("Free Bird - Lynyrd Skynyrd - 1973")

        best500.Add("Born In The U.S.A. - Bruce Springsteen - 1984")

        best500.Add("For Once In My Life - Stevie Wonder - 1968")

        best500.Add("What A Diff'rence A Day Makes - Dinah Washington - 1959")

        best500.Add("What's Love Got To Do With It? - Tina Tuner - 1984")

        best500.Add("(Mama) He Treats Your Daughter Mean - Ruth Brown - 1953")

        best500.Add("We Are The World - U.S.A. For Africa - 1985")

        best500.Add("In My Life - Beatles - 1965")

        best500.Add("Brown Sugar - Rolling Stones - 1971")

        best500.Add("Summer Wind - Frank Sinatra - 1966")

        best500.Add("Mrs. Robinson - Simon & Garfunkel - 1968")

        best500.Add("Only You - Platters - 1955")

        best500.Add("Let It Be - The Beatles - 1970")

        best500.Add("Crazy Arms - Ray Price - 1956")

        best500.Add("What A Wonderful World - Louis Armstrong - 1967")

        best500.Add("Maggie May - Rod Stewart - 1971")

        best500.Add("Got My Mojo Working - Muddy Waters - 1957")

        best500.Add("Roundabout - Yes - 1971")

        ' The Andrews Sisters appear alone elsewhere and as part of this joint credit. A lookup by
        ' exact artist misses this entry, while a Contains search on the artist part finds both.
        best500.Add("Don't Fence Me In - Bing Crosby and the Andrews Sisters - 1944")

        best500.Add("Cherry Pink And Apple Blossom White - Perez Prado - 1954")

        best500.Add("Waterloo Sunset - Kinks - 1967")

        best500.Add("The Weight - The Band - 1968")

        best500.Add("Sugar, Sugar - Archies - 1969")

        best500.Add("Music! Music! Music! - Teresa Brewer - 1950")

        best500.Add("Roll 'Em Pete - Pete Johnson & Joe Turner - 1939")

        best500.Add("Auld Lang Syne - Guy Lombardo - 1947")

        best500.Add("Tea For Two - Art Tatum - 1939")

        best500.Add("Foggy Mountain Breakdown - Flatt & Scruggs - 1950")

        best500.Add("Mona Lisa - Nat ""King"" Cole - 1950")

        best500.Add("Cool Water - Sons Of The Pioneers - 1941")

        best500.Add("That's My Desire - Frankie Laine - 1947")

        ' The title is just "One". A Contains("One") test on titles also matches "One O'Clock
        ' Jump" and "One For My Baby", so picking this entry needs an exact comparison of the
        ' title part.
        best500.Add("One - U2 - 1991")

        best500.Add("Don't You Want Me - Human League - 1981")

        best500.Add("The Wild Side Of Life - Hank Thompson - 1952")

        best500.Add("It's All Right - Impressions - 1963")

        best500.Add("Jingle, Jangle, Jingle - Kay Kyser - 1942")

        best500.Add("Le Freak - Chic - 1978")

        best500.Add("Wichita Lineman - Glen Campbell - 1968")

        best500.Add("Everybody Loves Somebody - Dean Martin - 1964")

        best500.Add("Funky Town - Lipps Inc. - 1979")

        best500.Add("Mr. Sandman - Chordettes - 1954")

        best500.Add("Pink Panther Theme - Henry Mancini - 1964")

        best500.Add("Goodnight, Irene - Weavers with Gordon Jenkins Orchestra - 1950")

        best500.Add("Save The Last Dance For Me - Drifters - 1960")

        best500.Add("Tuxedo Junction - Glenn Miller - 1940")

        best500.Add("My Favorite Things - John Coltrane - 1961")

        best500.Add("Strangers In The Night - Frank Sinatra - 1966")

        best500.Add("Blue Monday - New Order - 1983")

        best500.Add("You Are My Sunshine - Jimmie Davis - 1940")

        best500.Add("Hey There - Rosemary Clooney - 1954")

        best500.Add("Kansas City - Wilbert Harrison - 1959")

        best500.Add("If You Don't Know Me By Now - Harold Melvin and the Bluenotes - 1972")

        best500.Add("Heartaches - Ted Weems - 1933")

        best500.Add("Our Father - Five Blind Boys - 1950")

        best500.Add("Money For Nothing - Dire Straits - 1985")

        best500.Add("Tainted Love - Soft Cell - 1981")

        best500.Add("Brazil - Xavier Cugat - 1943")

        best500.Add("Old Time Rock and Roll - Bob Seger - 1978")

        best500.Add("Yakety Yak - Coasters - 1958")

        best500.Add("Don't Stop 'Til You Get Enough - Michael Jackson - 1979")

        ' The year 1892 ends in "92", the same two digits as 1992 entries such as End Of The Road.
        ' Only the full four-digit year tells them apart.
        best500.Add("The Old Folks At Home - Len Spencer - 1892")

        best500.Add("Cheek To Cheek - Fred Astaire - 1935")

        best500.Add("Sweet Caroline - Neil Diamond - 1969")

        best500.Add("King Of The Road - Roger Miller - 1965")

        best500.Add("Juicy - Notorious B.I.G. - 1994")

        best500.Add("Your Song - Elton John - 1970")

        best500.Add("A Night In Tunisia - Dizzy Gillespie - 1946")

        best500.Add("Singing The Blues - Guy Mitchell - 1956")

        best500.Add("Candle In The Wind (Live) - Elton John - 1997")

        ' Quotes appear in the artist part too, here around Blue. A CSV writer that quotes fields
        ' must double each of these inner quotes, or the field ends early.
        best500.Add("Turn On Your Love Light - Bobby ""Blue"" Bland - 1961")

        best500.Add("Strange Things Are Happening Every Day - Sister Rosetta Tharpe - 1945")

        best500.Add("Oye Coma Va - Tito Puente - 1953")

        best500.Add("That Old Black Magic - Louis Prima & Keely Smith - 1958")

        best500.Add("Fight The Power - Public Enemy - 1989")

        best500.Add("Heart Of Glass - Blondie - 1978")

        best500.Add("Deep Purple - Larry Clinton (Bea Wain) - 1938")

        best500.Add("The Way We Were - Barbra Streisand - 1973")

        best500.Add("Nature Boy - Nat ""King"" Cole - 1948")

        best500.Add("I'm Movin' On - Hank Snow - 1950")

        best500.Add("Joy To The World - Three Dog Night - 1970")

        best500.Add("Blitzkrieg Bop - Ramones - 1976")

        best500.Add("We Are Family - Sister Sledge - 1979")

        best500.Add("A Taste Of Honey - Herb Alpert and the Tijuana Brass - 1965")

        best500.Add("Dardanella - Ben Selvin - 1920")

        best500.Add("(They Long To Be) Close To You - Carpenters - 1970")

        best500.Add("It Had To Be You - Isham Jones - 1924")

        ' The title begins with an apostrophe, whose character code is one below "(". An ordinal
        ' sort therefore puts it ahead of titles starting with "(" as well as those starting with
        ' letters.
        best500.Add("'Round Midnight - Thelonius Monk - 1947")

        best500.Add("Brown Eyed Girl - Van Morrison - 1967")

        best500.Add("Don't Stop Believin' - Journey - 1981")

        best500.Add("The Honeydripper - Joe Liggins - 1945")

        best500.Add("Heart of Gold - Neil Young - 1972")

        best500.Add("Diana - Paul Anka - 1957")

        best500.Add("Boogie Woogie - Tommy Dorsey - 1938")

        best500.Add("Paid in Full - Eric B. & Rakim - 1987")

        best500.Add("Lonely Teardrops - Jackie Wilson - 1958")

        best500.Add("Mama Tried - Merle Haggard - 1968")

        best500.Add("Tom Dooley - Kingston Trio - 1958")

        best500.Add("Into The Groove - Madonna - 1985")

        best500.Add("Hot Stuff - Donna Summer - 1979")

        best500.Add("Hello Dolly - Louis Armstrong - 1964")

        best500.Add("Nuthin' But A ""G"" Thang - Dr. Dre - 1992")

        best500.Add("Green Eyes - Jimmy Dorsey (Bob Eberly & Helen O'Connell) - 1941")

        best500.Add("Take Me Home, Country Roads - John Denver - 1971")

        best500.Add("Enter Sandman - Metallica - 1991")

        ' The artist begins with a digit, and digits sort before letters by ordinal code. Sorting
        ' on the artist part therefore puts 2Pac ahead of any artist that starts with a letter.
        best500.Add("California Love - 2Pac - 1996")

        best500.Add("Walk On The Wild Side - Lou Reed - 1972")

        best500.Add("Midnight Train To Georgia - Gladys Knight and the Pips - 1973")

        best500.Add("Piano Man - Billy Joel - 1973")

        best500.Add("At The Woodchopper's Ball - Woody Herman - 1939")

        best500.Add("Rags To Riches - Tony Bennett - 1953")

        best500.Add("Stein Song (University of Maine) - Rudy Vallee & His Connecticut Yankees - 1930")

        best500.Add("Friends In Low Places - Garth Brooks - 1990")

        best500.Add("Theme From New York, New York - Frank Sinatra - 1980")

        best500.Add("Dancing Queen - Abba - 1976")

        ' If an entry is used as a file name, Path.GetExtension takes the text after the last
        ' period as the extension. Here that is ". - 1991", so the name appears to carry an
        ' unusual extension.
        best500.Add("Losing My Religion - R.E.M. - 1991")

        best500.Add("Coal Miner's Daughter - Loretta Lynn - 1970")

        best500.Add("Downtown - Petula Clark - 1964")

        best500.Add("With A Little Help From My Friends - Joe Cocker - 1968")

        best500.Add("Happy Trails - Roy Rogers & Dale Evans - 1952")

        best500.Add("Home For The Holidays - Perry Como - 1954")

        best500.Add("Frenesi - Artie Shaw - 1945")

        best500.Add("Born To Be Alive - Patrick Hernandez - 1979")

        best500.Add("Love Will Tear Us Apart - Joy Division - 1980")

        best500.Add("The Star-Spangled Banner - Prince's Orchestra - 1916")

        best500.Add("Misty - Johnny Mathis - 1959")

        best500.Add("Doo Wop (That Thing) - Lauryn Hill - 1998")

        best500.Add("Creep - TLC - 1994")

        best500.Add("Hold On - En Vogue - 1990")

        best500.Add("Master Blaster (Jammin') - Stevie Wonder - 1980")

        best500.Add("The Cattle Call - Eddy Arnold - 1945")

        best500.Add("Over There - American Quartet - 1917")

        best500.Add("You Oughta Know - Alanis Morissette - 1995")

        ' The year 2006 shares "06" with the 1906 entries, so a two-digit year cannot be used.
        ' Because every year has four digits, comparing the year text as strings orders the years
        ' the same as comparing them as numbers.
        best500.Add("Crazy - Gnarls Barkley - 2006")

        best500.Add("Get Ur Freak On - Missy Misdemeanor Elliot - 2001")

        best500.Add("Always On My Mind - Willie Nelson - 1982")

        best500.Add("Fuck You (Forget You) - Cee Lo Green - 2010")

        best500.Add("The Wind Beneath My Wings - Bette Midler - 1988")

        best500.Add("Nothing Compares 2 U - Sinead O'Connor - 1990")

        best500.Add("Gold Digger - Kanye West - 2005")

        best500.Add("Hard Knock Life (Ghetto Anthem) - Jay-Z - 1998")

        best500.Add("He Stopped Loving Her Today - George Jones - 1980")

        ' "C & C Music Factory" holds " & " inside one act's name. Splitting the artist on " & "
        ' to list separate performers would give "C" and "C Music Factory".
        best500.Add("Gonna Make You Sweat (Everybody Dance Now) - C & C Music Factory - 1990")

        best500.Add("Crazy In Love - Beyonce - 2003")

        best500.Add("Jeremy - Pearl Jam - 1991")

        ' The "!" is part of the title, so trimming punctuation from the end of titles would
        ' change it to "Hey Ya".
        best500.Add("Hey Ya! - Outkast - 2003")

        best500.Add("Wonderwall - Oasis - 1995")

        ' Artist case is kept as written, "BLACKstreet" here and "Abba" earlier, so case-sensitive
        ' comparisons with differently cased input fail. Ordinal sorting also places uppercase
        ' letters before lowercase ones.
        best500.Add("No Diggity - BLACKstreet - 1996")

        best500.Add("Under The Bridge - Red Hot Chili Peppers - 1991")

        best500.Add("Dreamlover - Mariah Carey - 1993")

        ' "featuring" here joins the main artist to a guest written with periods. Like the other
        ' credit forms, it stays inside the one artist field, which is always the second-to-last
        ' part after splitting on " - ".
        best500.Add("Gangsta's Paradise - Coolio featuring L.V. - 1995")

        ' This is the 500th entry. Adding or removing a line changes the count that the function
        ' name and the list variable's name both state.
        best500.Add("Nobody - Bert Williams - 1906")


        ' Only the local variable refers to this list, so after the return the caller is its sole
        ' owner.
        Return best500
    End Function
End Class
