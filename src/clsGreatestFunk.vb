' Builds a fixed, in-memory catalogue of funk tracks and returns it as a list of display strings,
' one per track, each in the form "Title - Artist". The class has no fields, so BestFunk gives the
' same result on any instance, in any order of calls, however often it is called. Each call
' allocates a new List and fills it with 200 entries in a hard-coded order, so a caller that
' sorts, filters or removes items changes only its own copy. Nothing is read from disk or the
' network, so changing the catalogue means editing the Add calls themselves.
Option Explicit On
Option Strict On

''' <summary>
''' The class only wraps one factory method and has no constructor logic or shared state, so several
''' instances can be created without any of them affecting the others.
''' </summary>
Public Class clsGreatestFunk


#Region "Public Methods"
    ''' <summary>
    ''' The returned order is exactly the order of the Add calls below: the first Add lands at index
    ''' 0 and the last at index 199. Any caller that picks a track by position depends on that order
    ''' staying as it is.
    ''' </summary>
    Public Function BestFunk() As List(Of String)
        ' A new list is built on every call instead of being cached. Each call therefore pays for
        ' 200 insertions, but no caller can alter what another caller receives. The list grows
        ' from its default capacity as items are added.
        Dim listString As New List(Of String)
        'http://blog.pluto.fm/2011/05/top-100-funk-songs-of-all-time/
        listString.Add("Get Up (I Feel Like Being a Sex Machine) Part I - James Brown")
        ' This ampersand sits inside the quotes, so it is part of the artist text. Only an &
        ' outside the quotes, as on the wrapped entries below, joins two literals into one.
        listString.Add("Papa's Got a Brand New Bag - James Brown & The Famous Flames")
        listString.Add("Thank You (Falletinme Be Mice Elf Agin) - Sly & The Family Stone")
        listString.Add("Tear the Roof Off the Sucker/Give Up the Funk - Parliament")
        ' A doubled quote inside a VB string literal stands for one quote character, so the stored
        ' title reads Theme from "Shaft" with real quote marks. A single quote mark there would
        ' end the literal early and the line would not compile.
        listString.Add("Theme from ""Shaft"" - Isaac Hayes")
        listString.Add("Superfly - Curtis Mayfield")
        listString.Add("Superstition - Stevie Wonder")
        listString.Add("Papa Was a Rollin' Stone - The Temptations")
        listString.Add("When Doves Cry - Prince & The Revolution")
        listString.Add("One Nation Under a Groove - Funkadelic")
        listString.Add("Cold Sweat Part I - James Brown & The Famous Flames")
        listString.Add("Out of Sight - James Brown & The Famous Flames")
        listString.Add("Funky Broadway - Dyke & The Blazers")
        ' Artist names are stored exactly as written, sometimes with a leading "The" and sometimes
        ' without. "The Temptations" at index 7 and "Temptations" further down are therefore
        ' different strings to any comparison that groups by artist.
        listString.Add("Cissy Strut - Meters")
        listString.Add("Chameleon - Herbie Hancock")
        listString.Add("It's Your Thing - Isley Brothers")
        listString.Add("Flash Light - Parliament")
        listString.Add("War - Edwin Starr")
        listString.Add("Super Freak Part I - Rick James")
        listString.Add("Little Red Corvette - Prince & The Revolution")
        listString.Add("Don't Stop ('Til You Get Enough) - Michael Jackson")
        listString.Add("Family Affair - Sly & The Family Stone")
        listString.Add("Living for the City - Stevie Wonder")
        listString.Add("I'll Take You There - Staple Singers")
        listString.Add("That Lady Part I - Isley Brothers")
        listString.Add("Mr. Big Stuff - Jean Knight")
        listString.Add("Tell Me Something Good - Rufus")
        listString.Add("Kiss - Prince & The Revolution")
        listString.Add("Higher Ground - Stevie Wonder")
        listString.Add("Play That Funky Music (White Boy) - Wild Cherry")
        listString.Add("Car Wash - Rose Royce")
        listString.Add("Brick House - Commodores")
        listString.Add("Fire - Ohio Players")
        listString.Add("Low Rider - War")
        listString.Add("Pick Up the Pieces - Average White Band")
        listString.Add("Got to Give It Up Part I - Marvin Gaye")
        listString.Add("More Bounce to the Ounce Part I - Zapp & Roger")
        listString.Add("Jungle Boogie - Kool & The Gang")
        listString.Add("Funky Drummer Parts I and II - James Brown")
        listString.Add("Amen, Brother - Winstons")
        listString.Add("Apache - Incredible Bongo Band")
        listString.Add("The Payback - James Brown")
        listString.Add("Think (About It) - Lyn Collins")
        listString.Add("Word Up - Cameo")
        ' This entry spans two source lines, and & with the _ continuation joins the two literals
        ' into one string. The trailing space after "Watts" is what separates the words; without
        ' it the stored artist would read "Watts103rd". It is index 44, since no wrapped entry
        ' comes before it.
        listString.Add("Express Yourself - Charles Wright & The Watts " & _
         "103rd Street Rhythm Band")
        ' The continuation line above holds no entry of its own, so this entry is index 45 even
        ' though it sits 46 source lines after the first Add.
        listString.Add("Atomic Dog - George Clinton")
        listString.Add("You Sexy Thing - Hot Chocolate")
        listString.Add("Funky Stuff - Kool & The Gang")
        listString.Add("Dazz - Brick")
        listString.Add("Shining Star - Earth, Wind & Fire")
        listString.Add("Hollywood Swinging - Kool & The Gang")
        listString.Add("Do It ('Til You're Satisfied) - B.T. Express")
        listString.Add("For the Love of Money - O'Jays")
        listString.Add("Give It to Me Baby - Rick James")
        listString.Add("Clean Up Woman - Betty Wright")
        listString.Add("Groove Me - King Floyd")
        listString.Add("Ain't Nobody - Rufus & Chaka Khan")
        listString.Add("Rock Steady - Aretha Franklin")
        ' Punctuation such as the question mark is ordinary text inside the literal. It needs no
        ' escaping, because only the double quote is special in a VB string.
        listString.Add("What is Hip? - Tower of Power")
        listString.Add("You Dropped a Bomb on Me - Gap Band")
        listString.Add("I Can't Stand the Rain - Ann Peebles")
        listString.Add("Genius of Love - Tom Tom Club")
        ' A title that begins with "(" sorts ahead of every title that begins with a letter or
        ' digit under ordinal comparison. Its character code, 0x28, is lower than both.
        listString.Add("(Not Just) Knee Deep Part I - Funkadelic")
        listString.Add("Get Down On It - Kool & The Gang")
        listString.Add("Love Rollercoaster - Ohio Players")
        listString.Add("It's Just Begun - Jimmy Castor Bunch")
        listString.Add("Slide - Slave")
        listString.Add("P-Funk (Wants to Get Funked Up) - Parliament")
        ' The space at the end of the first literal keeps "Dance" and "(Oops" apart once the two
        ' pieces are joined.
        listString.Add("I Don't Believe You Want To Get Up and Dance " & _
          "(Oops, Up Side Your Head) - Gap Band")
        listString.Add("Keep on Truckin' Part I - Eddie Kendricks")
        listString.Add("Fight the Power Parts I and II - Isley Brothers")
        listString.Add("Say It Loud - I'm Black and Proud Part I - James Brown")
        ' Here the joining space sits at the start of the second literal instead. The result still
        ' reads "... remix) - James Brown", because one side or the other must carry the space,
        ' but not both.
        listString.Add("Give It Up or Turnit a Loose (In the Jungle Groove remix)" & _
         " - James Brown")
        listString.Add("Kung Fu Fighting - Carl Douglas")
        listString.Add("Bustin' Loose - Chuck Brown & The Soul Searchers")
        listString.Add("Hot Fun in the Summertime - Sly & The Family Stone")
        listString.Add("Sign O' the Times - Prince")
        listString.Add("Cloud Nine - Temptations")
        ' The first literal ends with a space and the second begins with "-", so the joined string
        ' reads "... Today) - Temptations" with one space on each side of the dash.
        listString.Add("Ball of Confusion (That's What the World is Today) " & _
          "- Temptations")
        listString.Add("Funkin' for Jamaica - Tom Browne")
        listString.Add("Heartbeat - Taana Gardner")
        listString.Add("Use Me - Bill Withers")
        listString.Add("Shakey Ground - Temptations")
        listString.Add("Future Shock - Curtis Mayfield")
        listString.Add("Just Kissed My Baby - Meters")
        listString.Add("Burn Rubber (Why You Wanna Hurt Me?) - Gap Band")
        listString.Add("Get the Funk Out of Ma Face - Brothers Johnson")
        ' Doubled quotes again produce literal quote marks, this time nested inside a
        ' parenthesised subtitle.
        listString.Add("Freddie's Dead (Theme from ""Superfly"") - Curtis Mayfield")
        listString.Add("Upside Down (Inside Out) - Diana Ross")
        listString.Add("Lovely Day - Bill Withers")
        listString.Add("The Jam - Graham Central Station")
        listString.Add("Stand! - Sly & The Family Stone")
        listString.Add("Right Place, Wrong Time - Dr. John")
        listString.Add("Computer Love - Zapp & Roger")
        listString.Add("Fantastic Voyage - Lakeside")
        listString.Add("Let it Whip - Dazz Band")
        listString.Add("I Got My Mind Made Up (You Can Get It Girl) - Instant Funk")
        listString.Add("No Parking (On the Dancefloor) - Midnight Star")
        listString.Add("Cutie Pie - One Way")
        listString.Add("Get on the Good Foot - James Brown")
        listString.Add("Doing It To Death Part I - Fred Wesley & The JBs")
        listString.Add("Tramp - Otis & Carla")
        listString.Add("Get Out of My Life, Woman - Lee Dorsey")
        listString.Add("Mothership Connection (Star Child) - Parliament")
        listString.Add("Up for the Down Stroke - Parliament")
        listString.Add("Soul Finger - Bar-Kays")
        listString.Add("The Horse - Cliff Nobles & Co.")
        listString.Add("Memphis Soul Stew - King Curtis & The Kingpins")
        listString.Add("Let a Woman Be a Woman, Let a Man Be a Man - Dyke & The Blazers")
        listString.Add("I Gotcha - Joe Tex")
        listString.Add("Smiling Faces Sometimes - Undisputed Truth")
        listString.Add("Outa-Space - Billy Preston")
        listString.Add("Be Thankful for What You've Got - William DeVaughn")
        listString.Add("Pusherman - Curtis Mayfield")
        listString.Add("I Know You Got Soul - Bobby Byrd")
        listString.Add("Drop the Bomb - Trouble Funk")
        listString.Add("Get Up Offa That Thing - James Brown")
        listString.Add("Bootzilla - Bootsy's Rubber Band")
        listString.Add("Jungle Love - The Time")
        listString.Add("A Love Bizarre - Sheila E. & Prince")
        ' This title starts with a parenthesis, so its first word for sorting is "(Every" rather
        ' than "Back". An alphabetical list keyed on the raw string places it among the other
        ' entries that open with "(".
        listString.Add("(Every Time I Turn Around) Back in Love Again - L.T.D.")
        listString.Add("Scorpio - Dennis Coffey & The Detroit Guitar Band")
        listString.Add("Too Hot to Stop - Bar-Kays")
        listString.Add("Last Night a DJ Saved My Life - Indeep")
        ' The same join pattern as above: the trailing space after the closing parenthesis,
        ' followed by "- Carl Carlton", gives a single spaced separator.
        listString.Add("She's a Bad Mama Jama (She's Built, She's Stacked) " & _
          "- Carl Carlton")
        listString.Add("Serpentine Fire - Earth, Wind & Fire")
        listString.Add("Slippin' Into Darkness - War")
        listString.Add("Brother's Gonna Work It Out - Willie Hutch")
        listString.Add("Across 110th Street - Bobby Womack & Peace")
        listString.Add("The Bottle - Gil Scott-Heron")
        listString.Add("Jungle Fever - Chakachas")
        listString.Add("The Funky Worm - Ohio Players")
        listString.Add("You Haven't Done Nothin' - Stevie Wonder")
        listString.Add("Don't Stop the Music - Yarbough & Peoples")
        listString.Add("Holy Ghost - Bar-Kays")
        listString.Add("Cosmic Slop - Funkadelic")
        listString.Add("Pass the Peas - Fred Wesley & The JBs")
        listString.Add("Ffun - Con Funk Shun")
        listString.Add("Expansions - Lonnie Liston Smith & The Cosmic Echoes")
        listString.Add("(Fallin' Like) Dominoes - Donald Byrd")
        listString.Add("Juicy Fruit - Mtume")
        listString.Add("All Night Long - Mary Jane Girls")
        listString.Add("Strawberry Letter 23 - The Brothers Johnson")
        listString.Add("Candy - Cameo")
        listString.Add("Take Me To the Mardi Gras - Bob James")
        listString.Add("Fencewalk - Mandrill")
        ' The leading space in " - Curtis Mayfield" supplies the gap after "Go" once the two
        ' literals are joined.
        listString.Add("(Don't Worry) If There's a Hell Below, We're All Going To Go" & _
         " - Curtis Mayfield")
        listString.Add("Street Life - Crusaders")
        listString.Add("Rock Creek Park - Blackbyrds")
        listString.Add("Running Away - Roy Ayers")
        listString.Add("God Made Me Funky - Headhunters")
        listString.Add("The Message - Cymande")
        ' The title itself contains commas and parentheses. The separator still comes only from
        ' the second literal, whose leading space keeps it apart from "Wants)".
        listString.Add("Hot Pants (She Got to Use What She Got, To Get What She Wants)" & _
        " - James Brown")
        listString.Add("I Can't Get Next To You - Temptations")
        listString.Add("Escape-ism - James Brown")
        listString.Add("Funky Nassau - Beginning of the End")
        listString.Add("Summer Madness - Kool & The Gang")
        listString.Add("Backstrokin' - Fatback")
        listString.Add("Funky President (People It's Bad) - James Brown")
        listString.Add("Why Can't We Be Friends? - War")
        listString.Add("Birdland - Weather Report")
        listString.Add("Yes We Can Can - Pointer Sisters")
        listString.Add("I Can Understand It - New Birth")
        listString.Add("The World is a Ghetto - War")
        listString.Add("Supernatural Thing Part I - Ben E. King")
        listString.Add("N.T. Parts I and II - Kool & The Gang")
        listString.Add("Get Up, Get Into It, Get Involved - James Brown")
        ' "Parliaments" here and "Parliament" elsewhere in the list are different strings, so an
        ' exact artist match finds one but not the other.
        listString.Add("(I Wanna) Testify - Parliaments")
        listString.Add("Everybody is a Star - Sly & The Family Stone")
        listString.Add("The Breakdown Part I - Rufus Thomas")
        listString.Add("Sing a Simple Song - Sly & The Family Stone")
        listString.Add("The Ghetto - Donny Hathaway")
        listString.Add("Mary Jane - Rick James")
        listString.Add("Machine Gun - Commodores")
        listString.Add("Joy and Pain - Maze feat. Frankie Beverly")
        listString.Add("Funky Sensation - Gwen McCrae")
        listString.Add("Movin' - Brass Construction")
        listString.Add("I Want To Be Your Man - Roger")
        listString.Add("We Got the Funk - Positive Force")
        listString.Add("Impeach the President - Honey Drippers")
        listString.Add("Ashley's Roachclip - Soul Searchers")
        listString.Add("Dance to the Drummer's Beat - Herman Kelly")
        listString.Add("Mother Popcorn (You Got to Have a Mother For Me) - James Brown")
        listString.Add("Always There - Ronnie Laws")
        listString.Add("Could Heaven Ever Be Like This? - Idris Muhammad")
        listString.Add("To Prove My Love - Ned Doheny")
        listString.Add("I Thought It Was You - Herbie Hancock")
        listString.Add("Right Off - Miles Davis")
        listString.Add("Love Will Bring Us Back Together - Roy Ayers")
        listString.Add("The Revolution Will Not Be Televised - Gil Scott-Heron")
        listString.Add("Whistle Bump - Deodato")
        listString.Add("Everything I Do Gonh Be Funky (From Now On) - Lee Dorsey")
        ' Here the doubled quotes sit in the artist part rather than the title, storing a nickname
        ' in real quote marks.
        listString.Add("Superman Lover - Johnny ""Guitar"" Watson")
        listString.Add("I Get Lifted - George McCrae")
        listString.Add("Dukey Stick - George Duke")
        listString.Add("If I'm in Luck I Might Get Picked Up - Betty Davis")
        listString.Add("Burning Spear - S.O.U.L.")
        listString.Add("Action Speaks Louder Than Words - Chocolate Milk")
        listString.Add("Soul Power '74 - Maceo Parker")
        ' This is the last entry, index 199. Seven entries are wrapped over two lines, so 207
        ' source lines from the first Add to here yield 200 list items.
        listString.Add("Zombie - Fela Kuti")
        ' The list is handed back and no reference to it is kept, so the caller owns it outright.
        Return listString
    End Function
#End Region
End Class
