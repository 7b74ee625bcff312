''' <summary>
''' Builds and returns a fixed catalogue of 100 song entries, each written as a title, a
''' space-hyphen-space separator, then the performer. The class holds no fields, so every call to
''' its one function is independent and returns a newly filled list with identical contents.
''' </summary>
Public Class clsBestBeach

    ''' <summary>
    ''' Results never vary between calls and no input is taken. Index 0 holds the first entry added
    ''' and index 99 the last, so positions follow the order of the Add calls below.
    ''' </summary>
    Public Function BestBeach() As List(Of String)
        ' A new list is created on each call, so a caller that sorts, trims or appends to the
        ' result does not change what the next call returns.
        Dim b = New List(Of String)

        ' Every entry splits at its first " - " into two parts, for example "Sixty Minute Man" and
        ' "Dominoes"; a lone hyphen is not a reliable separator, as later entries show.
        b.Add("Sixty Minute Man - Dominoes")
        b.Add("Carolina Girls - General Johnson & the Chairmen")
        b.Add("I Love Beach Music - Embers")
        b.Add("Ms. Grace - Tymes")
        b.Add("Summertime's Calling Me - Catalinas")
        b.Add("Stay - Maurice Williams & the Zodiacs")
        b.Add("My Girl - Temptations")
        b.Add("Cool Me Out - Lamont Dozier")
        b.Add("Under The Boardwalk - Drifters")
        b.Add("Myrtle Beach Days - Fantastic Shakers")
        b.Add("Brenda - O.C. Smith")
        b.Add("One Mint Julep - Clovers")
        b.Add("It Will Stand - Showmen")
        b.Add("Rainy Day Bells - Globetrotters")
        b.Add("Lady Soul - Temptations")
        b.Add("Be Young, Be Foolish, Be Happy - Tams")
        b.Add("You're More Than A Number In My Little Red Book - Drifters")
        b.Add("Hey Baby - Bruce Channel")
        b.Add("With This Ring - Platters")
        b.Add("Nip Sip - Clovers")
        b.Add("Party Time Man - Futures")
        b.Add("Club Savoy - Rockin' Louie & The Mamma Jammers")
        b.Add("Thank You John - Willie Tee")
        b.Add("Think - Five Royales")
        b.Add("(I'm Just Thinking About) Cooling Out - Jerry Butler")
        b.Add("My Guy - Mary Wells")
        b.Add("Come Get To This - Marvin Gaye")
        b.Add("You Bring Out The Boogie In Me - Sonny Terry & Brownie McGhee")
        b.Add("Hello Stranger - Barbara Lewis")
        ' Splitting this entry on a bare "-" gives four pieces ("39", "21", "46 ", " Showmen"),
        ' while splitting on " - " gives the intended two, "39-21-46" and "Showmen".
        b.Add("39-21-46 - Showmen")
        b.Add("Green Eyes - Ravens")
        b.Add("It Ain't No Big Thing - Radiants")
        b.Add("Work With Me Annie - Midnighters")
        b.Add("Anna - Arthur Alexander")
        b.Add("Don't Drop It - Wilbert Harrison")
        b.Add("It's All Right - Impressions")
        b.Add("Baby I Need Your Lovin' - Four Tops")
        b.Add("Good Rockin' Tonight - Wynonie Harris")
        b.Add("I Got The Fever - Prophets")
        ' The slash belongs to the title itself, so treating "/" as a list separator would wrongly
        ' cut this entry into two songs.
        b.Add("Just A Gigolo/I Ain't Got Nobody - Louis Prima")
        b.Add("Safronia B - Calvin Boze")
        b.Add("Going Back To Louisiana - Delbert McClinton")
        b.Add("Zing Went The Strings Of My Heart - Coasters")
        b.Add("This Old Heart Of Mine - Isley Brothers")
        b.Add("Stubborn Kind Of Fellow - Marvin Gaye")
        b.Add("You're So Fine - Falcons")
        b.Add("Searchin' - Coasters")
        ' The title contains hyphens without surrounding spaces, so a " - " split still yields
        ' just "Drinkin' Wine Spo-Dee-O-Dee" and "Stick McGhee".
        b.Add("Drinkin' Wine Spo-Dee-O-Dee - Stick McGhee")
        b.Add("The Entertainer - Tony Clarke")
        b.Add("Lipstick Traces - Benny Spellman")
        b.Add("She Shot A Hole In My Soul - Clifford Curry")
        b.Add("Give Me Just A Little More Time - Chairmen Of The Board")
        b.Add("Just One Look - Doris Troy")
        b.Add("But It's Alright - J.J. Jackson")
        b.Add("What Kind Of Fool (Do You Think I Am) - Tams")
        b.Add("I Need Your Loving - Don Gardner & Dee Dee Ford")
        b.Add("Easy Comin' Out (Hard Goin' In) - William Bell")
        b.Add("Girl Watcher - O'Kaysions")
        b.Add("White Cliffs Of Dover - Checkers")
        b.Add("Annie Had A Baby - Midnighters")
        b.Add("I Do Love You - Billy Stewart")
        b.Add("A Quiet Place - Garnet Mimms & the Enchanters")
        b.Add("Kissin' In The Back Row Of The Movies - Drifters")
        b.Add("I Can't Help Myself - Four Tops")
        b.Add("Meet Me With Your Black Drawers On - Gloria Hardiman")
        b.Add("Something Old, Something New - Fantastics")
        b.Add("It Started With A Kiss - Hot Chocolate")
        b.Add("Kansas City - Wilbert Harrison")
        b.Add("Shakin' The Shack - Fantastic Shakers")
        b.Add("I Used To Cry Mercy, Mercy - Lamplighters")
        b.Add("Walking Up A One Way Street - Willie Tee")
        b.Add("Surely I Love You - Rosco Gordon")
        b.Add("Kidnapper - Jewell & the Rubies")
        b.Add("More Today Than Yesterday - Spiral Starecase")
        b.Add("Across The Street - Lenny O'Henry")
        b.Add("Mercy Mr. Percy - Varetta Dillard")
        b.Add("Jamie - Eddie Holland")
        b.Add("I Got Loaded - Peppermint Harris")
        b.Add("Hold Back The Night - Trammps")
        b.Add("Double Shot (Of My Baby's Love) - Swingin' Medallions")
        b.Add("Wee Baby Blues - Joe Turner")
        b.Add("Lonely Teardrops - Jackie Wilson")
        b.Add("That's Summertime To Me - Dale Van Horn")
        b.Add("Rub A Little Boogie - Champion Jack Dupree")
        b.Add("Flamingo - Earl Bostic")
        b.Add("(Mama) He Treats Your Daughter Mean - Ruth Brown")
        b.Add("Smoky Places - Corsairs")
        b.Add("Cry To Me - Solomon Burke")
        ' The comma here is part of the number in the title, so any comma-separated export of
        ' these strings needs quoting or it would break this entry into extra fields.
        b.Add("I Love You 1,000 Times - Platters")
        b.Add("Searching For My Love - Bobby Moore & the Rhythm Aces")
        b.Add("Chicken Shack Boogie - Amos Milburn")
        b.Add("May I - Maurice Williams & the Zodiacs")
        b.Add("I Just Can't Get You Out Of My Mind - Four Tops")
        b.Add("Would You Believe - Tempests")
        b.Add("Candy - Astors")
        b.Add("The Last Of The Good Rocking Men - Four Jacks")
        b.Add("I'm Gonna Miss You - Artistics")
        b.Add("Ocean Boulevard - Band Of Oz")
        b.Add("Love Makes The World Go Round - Deon Jackson")
        b.Add("Bless Your Heart - General Johnson & the Chairmen")

        ' The list is returned directly with no copy kept by the class, so the caller is its only
        ' holder.
        Return b
    End Function
End Class
