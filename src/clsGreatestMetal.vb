' Builds and returns a fixed list of 100 metal tracks, each formatted "Title - Artist", in the
' order of the Add calls. Every call allocates a new list, and the class keeps no state, so
' results never leak between callers.
Option Explicit On
Option Strict On

''' <summary>
''' This class has only the one method and no fields or shared state.
''' </summary>
Public Class clsGreatestMetal

#Region "Public Methods"
    ''' <summary>
    ''' The first Add is index 0 and the last is index 99. None of the entries is wrapped, so each
    ''' source line holds exactly one item.
    ''' </summary>
    Public Function BestMetal() As List(Of String)
        ' The list is rebuilt on each call, so the caller may sort or trim it without affecting
        ' later calls.
        Dim listString As New List(Of String)
        'http://www.muchmusic.com/news/features/best-metal-songs-of-all-time
        listString.Add("Hallowed Be Thy Name - Iron Maiden")
        listString.Add("War Pigs - Black Sabbath")
        listString.Add("Master of Puppets - Metallica")
        listString.Add("Paranoid - Black Sabbath")
        listString.Add("Angel of Death - Slayer")
        listString.Add("Ace of Spades - Motorhead")
        ' Here the title and the artist are the same text, so a substring search for the band name
        ' matches both halves of the entry.
        listString.Add("Black Sabbath - Black Sabbath")
        listString.Add("Victim of Changes - Judas Priest")
        listString.Add("The Number of the Beast - Iron Maiden")
        listString.Add("Iron Man - Black Sabbath")
        listString.Add("Raining Blood - Slayer")
        listString.Add("Stargazer - Rainbow")
        listString.Add("Beyond the Realms of Death - Judas Priest")
        listString.Add("One - Metallica")
        ' The ellipsis is three plain full stops inside the literal, not a single special
        ' character.
        listString.Add("Holy Wars... The Punishment Due - Megadeth")
        listString.Add("The Trooper - Iron Maiden")
        listString.Add("Crazy Train - Ozzy Osbourne")
        listString.Add("Heaven and Hell - Black Sabbath")
        listString.Add("Run to the Hills - Iron Maiden")
        listString.Add("Painkiller - Judas Priest")
        listString.Add("Seek and Destroy - Metallica")
        listString.Add("Sabbath, Bloody Sabbath - Black Sabbath")
        ' The slash joins two song names within one title string. It is not a separator the code
        ' treats specially.
        listString.Add("Hellion/Electric Eye - Judas Priest")
        ' The full stops in "N.I.B." are ordinary characters. A split on " - " still leaves them
        ' in the title.
        listString.Add("N.I.B. - Black Sabbath")
        listString.Add("Creeping Death - Metallica")
        listString.Add("Fade to Black - Metallica")
        listString.Add("Peace Sells - Megadeth")
        listString.Add("Cemetery Gates - Pantera")
        listString.Add("Witching Hour - Venom")
        listString.Add("Holy Diver - Dio")
        listString.Add("Phantom of the Opera - Iron Maiden")
        listString.Add("The Oath - Mercyful Fate")
        listString.Add("Rime of the Ancient Mariner - Iron Maiden")
        listString.Add("Symptom of the Universe - Black Sabbath")
        listString.Add("You've got Another Thing Coming - Judas Priest")
        listString.Add("Aces High - Iron Maiden")
        listString.Add("Pull The Plug - Death")
        listString.Add("Am I Evil? - Diamond Head")
        listString.Add("Enter Sandman - Metallica")
        listString.Add("Children Of The Grave - Black Sabbath")
        listString.Add("For Whom the Bell Tolls - Metallica")
        listString.Add("Cowboys from Hell - Pantera")
        listString.Add("Black Metal - Venom")
        listString.Add("Breaking the Law - Judas Priest")
        listString.Add("Seasons in the Abyss - Slayer")
        listString.Add("Symphony of Destruction - Megadeth")
        listString.Add("Halloween - Helloween")
        listString.Add("Fast As A Shark - Accept")
        listString.Add("Caught in a Mosh - Anthrax")
        listString.Add("Freezing Moon - Mayhem")
        listString.Add("Mr. Crowley - Ozzy Osbourne")
        listString.Add("Queen of the Reich - Queensryche")
        listString.Add("Walk - Pantera")
        listString.Add("Hangar 18 - Megadeth")
        ' A title that starts with a digit sorts ahead of letter-initial titles under ordinal
        ' comparison, so this entry moves to the front of an alphabetical sort.
        listString.Add("2 Minutes to Midnight - Iron Maiden")
        listString.Add("War Ensemble - Slayer")
        listString.Add("Metropolis Part I - Dream Theater")
        listString.Add("Into the Void - Black Sabbath")
        listString.Add("Balls To The Wall - Accept")
        listString.Add("Rainbow in the Dark - Dio")
        listString.Add("The Four Horsemen - Metallica")
        listString.Add("The Philosopher - Death")
        listString.Add("Fear Of The Dark - Iron Maiden")
        listString.Add("Pull Me Under - Dream Theater")
        listString.Add("I am the Black Wizards - Emperor")
        listString.Add("Bonded by Blood - Exodus")
        listString.Add("Hammer Smashed Face - Cannibal Corpse")
        listString.Add("Battle Hymn - Manowar")
        listString.Add("Over The Mountain - Ozzy Osbourne")
        listString.Add("Powerslave - Iron Maiden")
        listString.Add("Keeper of the Seven Keys - Helloween")
        listString.Add("A Fine Day to Die - Bathory")
        listString.Add("Heartwork - Carcass")
        listString.Add("The Last In Line - Dio")
        listString.Add("South Of Heaven - Slayer")
        listString.Add("Transilvanian Hunger - Darkthrone")
        listString.Add("Sweet Leaf - Black Sabbath")
        listString.Add("Eyes of a Stranger - Queensryche")
        listString.Add("Killers - Iron Maiden")
        listString.Add("Screaming For Vengeance - Judas Priest")
        listString.Add("Guardian - Fates Warning")
        listString.Add("The Exorcist - Possessed")
        listString.Add("Kill The King - Rainbow")
        listString.Add("Crystal Mountain - Death")
        listString.Add("Wasted Years - Iron Maiden")
        listString.Add("Elimination - Overkill")
        listString.Add("Blackwater Park - Opeth")
        listString.Add("Blinded By Fear - At the Gates")
        listString.Add("Divine Wings of Tragedy - Symphony X")
        listString.Add("Neon Knights - Black Sabbath")
        listString.Add("Evil - Mercyful Fate")
        listString.Add("Tornado of Souls - Megadeth")
        listString.Add("Over the Wall - Testament")
        listString.Add("Solitude - Candlemass")
        listString.Add("Nightfall - Blind Guardian")
        ' The title contains a non-ASCII letter, so the source file must be saved in an encoding
        ' that keeps it. Otherwise the stored string would differ from what is shown here.
        listString.Add("Jesu Død - Burzum")
        listString.Add("Exciter - Judas Priest")
        listString.Add("Chapel of Ghouls - Morbid Angel")
        listString.Add("Battery - Metallica")
        ' This is index 99, the last of the 100 entries.
        listString.Add("Fairies Wear Boots - Black Sabbath")


        ' The list is returned and not kept, so the caller owns it.
        Return listString
    End Function

#End Region

End Class
