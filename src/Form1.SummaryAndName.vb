' Builds random character text from a seed. summary writes a sentence naming a job, sometimes with
' a trait in front, then adds one to three further sentences drawn from six kinds of detail.
' genName builds a name by joining one piece from each of several morpheme tables. loadPortraits
' fills PortraitSet and PortraitNames from the project's resources. Both generators make their own
' Random from the seed passed in and draw from it in a fixed order, so adding, removing or
' reordering a draw changes the text that a given seed yields.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the description through the function-name variable. Every choice below is a draw
    ''' from the seeded rand, except the wording that splic adds. Each path reaches the final line,
    ''' so the result always ends in two line breaks.
    ''' </summary>
    Private Function summary(ByVal seed As Integer) As String
        summary = ""
        Dim i, a, b As Integer
        ' A Random built from the same seed gives the same sequence of draws. The order of the
        ' rand.Next calls below therefore decides which words a seed selects.
        Dim rand As New Random(seed)

        Dim temp As String
        Dim attributes() As String = { _
                            "brave", "strong", "intelligent", "compassionate", _
                            "sly", "famous", "infamous", "paranoid", _
                            "crazy", "cowardly", "drunken", "flirtatious", _
                            "oddball", "honest", "chivalrous", "idealistic", _
                            "foolish", "wise", "charismatic", "unlucky", _
                            "lucky", "clumsy", "cynical", "trusting", _
                            "naive", "fanatical", "talkative", "taciturn", _
                            "optimistic", "gloomy", "energetic", "quirky", _
                            "fearless", "skillfull", "outgoing", "attractive", _
                            "blessed", "misguided", "curious", "arrogant", _
                            "sarcastic", "cold-hearted", "fiesty", "powerful", _
                            "strange", "honorable", "mysterious", "clever", _
                            "sly", "irritable", "greedy", "pessimistic", _
                            "ambitious", "lazy", "poor", "broken-hearted", _
                            "traumatized", "smug", "capricious", "pious", _
                            "treacherous", "lovestruck", "seductive", "shy", _
                            "easygoing", "neurotic", "pious", "stoic", _
                            "boisterous", "devout", "deluded", "good-hearted", _
                            "well-intentioned", "proud", "humble", "melancholy", _
                            "ill-reputed", "strikingly attractive", "ugly", "incredily attractive", _
                            "lustful", "egotistical", "righteous", "manipulative", _
                            "restless", "evil", "malicious", "scheming", _
                            "terrible", "vicious", "cruel", "disreputable"}
        ' A job is drawn for every call, whether or not a trait goes in front of it.
        Dim jobs() As String = { _
                            "druid", "thief", "moneylender", "bard", _
                            "sorceror", "witch", "wizard", "hunter", _
                            "singer", "general", "bandit", "knight", _
                            "squire", "tailor", "seer", "mage", _
                            "noble", "servant", "slave", "assassin", _
                            "priest", "cleric", "rogue", "archer", _
                            "swordsman", "barbarian", "farmer", "shepherd", _
                            "alchemist", "soldier", "mercenary", "pirate", _
                            "sailor", "apprentice", "carpenter", "blacksmith", _
                            "merchant", "beggar", "athlete", "minstrel", _
                            "jester", "gambler", "scout", "wanderer", _
                            "cook", "acrobat", "inventor", "judge", _
                            "poet", "artist", "sculptor", "warrior", _
                            "courtesan", "butcher", "baker", "teacher", _
                            "innkeeper", "stablehand", "advocate", "guide", _
                            "physician", "apothecary", "herbalist", "miller", _
                            "carter", "messenger", "actor", "guard", _
                            "trader", "jeweler", "smuggler", "crafter", _
                            "politician", "falconer", "astrologer", "psychic", _
                            "ranger"}
        ' Each name is matched by exact text in the If chain below. A name added here without a
        ' matching branch would be drawn and marked used but would add no sentence.
        Dim sections() As String = {"likes", "dislikes", "hobby", "sin", "stat", "obj"}
        ' An upper bound of 5 gives six slots, one per entry of sections. Both arrays must grow
        ' together.
        Dim flag(5) As Boolean
        ' The stat branch needs two different entries from this list. With fewer than two entries
        ' its redraw loop could not end.
        Dim stat() As String = { _
                            "charismatic", "strong", "brave", "agile", _
                            "tough", "smart", "wise", "fast", _
                            "stubborn", "competent", "shy", "confident", _
                            "friendly", "graceful", "honest", "trusting", _
                            "funny", "creative", "reliable"}
        Dim sin() As String = {"lust", "wrath", "avarice", "vanity", "sloth", "envy", "gluttony"}
        ' Used by both the likes and dislikes branches. In each case it goes to splic together
        ' with the arguments 1 and 3 and a fresh number drawn from rand.
        Dim affection() As String = { _
                            "dudes/damsels in distress", "cute and fuzzy things", "runaways and orphans", "shiny stuff", _
                            "the adoration of the masses", "wild animals of any sort", "large cities", "get rich quick schemes", _
                            "irony", "obscure trivia", "expensive but uneccessary things", "creepy crawly things", _
                            "the 'bad boy/girl' look", "total innocence", "challenges", "flattery", _
                            "any sort of aristocracy", "tortured pasts", "gratuitous violence", "sappy romantic things", _
                            "lost causes", "foriegn customs/accents", "happy endings", "members of the opposite sex", _
                            "members of the same sex", "strict regulations", "the status quo", "complete honesty", _
                            "foolish bravery", "fancy parties", "rainy days", "friendly strangers", _
                            "blind faith", "mysticism", "gambling", "winter", _
                            "stoicism", "excessive alcohol", "elaborate schemes", "strict codes of honor", _
                            "romanticized outlaws", "spicy food", "mysteries", "summer", _
                            "autumn", "spring"}
        Dim hobby() As String = { _
                            "going to the theatre", "sewing", "knitting", "cooking", _
                            "stargazing", "collecting trivia", "whittling", "playing an instrument", _
                            "singing", "dancing", "painting", "writing poetry", _
                            "writing", "drawing", "sculpting", "sailing", _
                            "hiking", "exploring", "teaching", "collecting gossip", _
                            "reading", "studying languages", "studying botany", "gardening", _
                            "following politics", "collecting oddities", "studying geography", "solving puzzles", _
                            "collecting stories", "ghost-hunting", "traveling", "studying philosophy", _
                            "gaming", "experimenting with chemicals", "experimenting with pyrotechnics", "landscaping", _
                            "eavesdropping", "fighting", "brawling", "dueling"}
        Dim objects() As String = { _
                            "a chalice", "a cup", "a goblet", "a key", _
                            "a needle and thread", "a throne", "a chariot", "a ring", _
                            "a bell", "a compass", "a hammer", "a bag of coins", _
                            "a crown", "a scepter", "a banquet", "a scroll", _
                            "a book", "a treasure chest", "a crystal", "a key", _
                            "a wand", "a rod", "an amulet", "a philter", _
                            "a potion", "a quill pen", "a charm", "a necklace", _
                            "a ruby", "an emerald", "a sapphire", "a diamond", _
                            "a garnet", "an amethyst", "an opal", "a ring", _
                            "a signet ring", "a flag", "a standard", "a bracelet", _
                            "a cloak", "a coronet", "a belt", "a pair of boots", _
                            "a package", "a rose", "a flower", "a boquet", _
                            "a letter", "a scroll", "a goblet", "a hammer", _
                            "a skull", "a corpse", "a bone", "a crystal", _
                            "a mirror", "a jewel", "a horn", "a lyre", _
                            "a pair of dice", "a feather", "a flute", "a drum", _
                            "a set of scales", "a pelt", "a flask", "a vial", _
                            "a mask", "a needle", "an apple", "a chart", _
                            "a map", "a vase", "a bottle", "a chest", _
                            "a jar", "a set of chains", "a lantern", "a satchel", _
                            "a coffin", "a rope", "a torch", "a seal", _
                            "a tablet", "a candlestick", "a wheel", "a hat", _
                            "a dress", "a codex", "a machine", "a device", _
                            "a weapon", "a relic", "a platter", "a hook", _
                            "a whistle", "an heirloom", "a gem", "a veil", _
                            "a cauldron", "a rune", "an idol", "a golem", _
                            "a trident", "a banner", "a quill", "a lantern"}
        ' Joined after the chosen object to finish the sentence, for example "A mirror is
        ' significant to them. ".
        Dim objectPhrases() As String = {"is important to them", _
                            "recently played a role in their life", _
                            "is one of their most treasured possessions", _
                            "is significant to them", _
                            "has a special meaning for them", _
                            "is one of their favourite things"}

        Dim job, attribute As String
        ' Drawn before the coin flip, so this draw is used up even when a trait decides the
        ' article.
        job = jobs(rand.Next(0, jobs.Length))
        summary = summary & "A"
        ' The article depends on whichever word comes right after it. The test is case-sensitive
        ' against lowercase vowels, and every entry starts in lowercase. For example, the trait
        ' "honest" gives "An honest druid. ", while "brave" with the job "alchemist" gives "A
        ' brave alchemist. " because the ElseIf then skips the job test. With no trait,
        ' "alchemist" gives "An alchemist. ".
        If rand.Next(0, 2) = 1 Then
            attribute = attributes(rand.Next(0, attributes.Length))
            If "aeiou".Contains(attribute.Chars(0)) Then summary = summary & "n"
            summary = summary & " " & attribute
        ElseIf "aeiou".Contains(job.Chars(0)) Then
            summary = summary & "n"
        End If
        summary = summary & " " & job
        summary = summary & ". "
        ' Two coin flips summed give 0, 1 or 2, with chances 1/4, 1/2 and 1/4. Because the For
        ' runs from 0 to b, the text gets 1, 2 or 3 extra sentences, two being the most likely
        ' count.
        b = rand.Next(0, 2) + rand.Next(0, 2)
        For i = 0 To b
            ' a indexes both sections and flag, so the two arrays must stay in the same order.
            a = rand.Next(0, sections.Length)
            ' Redraws until an unused section turns up. At most 3 of the 6 sections are ever
            ' taken, so this loop always ends. If the loop ran more times than sections has
            ' entries, it would never end.
            Do While flag(a) = True
                a = rand.Next(0, sections.Length)
            Loop
            ' Marking the slot after the redraw loop is what stops a later pass from picking the
            ' same section again. Without this line a kind of sentence could repeat.
            flag(a) = True
            temp = sections(a)
            If temp = "likes" Then
                ' rand.Next(0, 4) returns 0 to 3, so one of the four openings is always chosen.
                Select Case rand.Next(0, 4)
                    Case 0
                        summary = summary & "Likes "
                    Case 1
                        summary = summary & "Is a sucker for "
                    Case 2
                        summary = summary & "Loves "
                    Case 3
                        summary = summary & "Enjoys "
                End Select
                ' Whatever splic returns goes straight after the opening words and before the full
                ' stop.
                summary = summary & splic(affection, 1, 3, rand.Next())
                summary = summary & ". "
            ElseIf temp = "dislikes" Then
                ' Same pattern as likes, with negative openings over the same list. If both
                ' sections are drawn in one call, they pick from one shared pool.
                Select Case rand.Next(0, 4)
                    Case 0
                        summary = summary & "Dislikes "
                    Case 1
                        summary = summary & "Is annoyed by "
                    Case 2
                        summary = summary & "Hates "
                    Case 3
                        summary = summary & "Avoids "
                End Select
                summary = summary & splic(affection, 1, 3, rand.Next())
                summary = summary & ". "

            ElseIf temp = "sin" Then
                summary = summary & "Favourite sin is "
                ' A single pick with no extra wording, for example "Favourite sin is envy. ".
                summary = summary & sin(rand.Next(0, sin.Length)) & ". "
            ElseIf temp = "hobby" Then
                summary = summary & "One of their hobbies is "
                summary = summary & hobby(rand.Next(0, hobby.Length)) & ". "
            ElseIf temp = "stat" Then
                ' Builds "X and [not] very Y." from two different entries. For example, rand1 = 1
                ' and rand2 = 3 with the coin at 1 give "Strong and not very agile. ". The first
                ' word is passed through ucfirst because it starts the sentence.
                Dim rand1, rand2 As Integer
                rand1 = rand.Next(0, stat.Length)
                summary = summary & ucfirst(stat(rand1)) & " and "
                If rand.Next(0, 2) = 1 Then summary = summary & "not "
                ' Redraws until the second stat differs from the first. With 19 entries each draw
                ' misses the first stat with odds 18 in 19, so the loop rarely repeats.
                Do
                    rand2 = rand.Next(0, stat.Length)
                Loop While rand1 = rand2
                summary = summary & "very " & stat(rand2) & ". "
            ElseIf temp = "obj" Then
                ' The object entry begins the sentence, so it goes through ucfirst. The phrase is
                ' a separate draw, so any object can pair with any phrase.
                summary = summary & ucfirst(objects(rand.Next(0, objects.Length))) & " " & _
                    objectPhrases(rand.Next(0, objectPhrases.Length)) & ". "
            End If


        Next

        ' Two line breaks close every summary, whichever sections were drawn.
        summary = summary & vbCrLf & vbCrLf
    End Function
    ''' <summary>
    ''' Gets the resource set for the "en" culture. The two True arguments let the resource manager
    ''' load it if it is not yet loaded and fall back to parent cultures. The set is kept in
    ''' PortraitSet, and each of its keys is added to PortraitNames whatever type of resource it
    ''' names.
    ''' </summary>
    Private Sub loadPortraits()
        PortraitSet = My.Resources.ResourceManager.GetResourceSet(New Globalization.CultureInfo("en"), True, True)
        ' The enumerator yields key/value entries. Only the keys are kept, and PortraitSet still
        ' holds the values.
        Dim dictEnum As IDictionaryEnumerator = PortraitSet.GetEnumerator

        ' Names are appended rather than replaced, because PortraitNames is not cleared here.
        ' Running this a second time adds every key again.
        While dictEnum.MoveNext
            PortraitNames.Add(dictEnum.Key.ToString)
        End While
    End Sub

    '0 Feminine
    '1 Masculine
    '2 Random
    Public Function genName(ByVal gender As Integer, ByVal seed As Integer)
        ' The name is six pieces joined in a fixed order: prefix, vowel middle, consonant postfix,
        ' suffix, feminine ending and masculine ending. Some pieces can be empty. The declaration
        ' has no As clause, so callers receive the String typed as Object.
        Dim rand As New Random(seed)

        ' Fifty entries. Some letters, such as D, R, K, T, N, L, J and C, appear twice, which
        ' doubles their chance of starting a name.
        Dim morphemesPrefix(49) As String
        morphemesPrefix(0) = "D"
        morphemesPrefix(1) = "R"
        morphemesPrefix(2) = "K"
        morphemesPrefix(3) = "T"
        morphemesPrefix(4) = "N"
        morphemesPrefix(5) = "B"
        morphemesPrefix(6) = "L"
        morphemesPrefix(7) = "S"
        morphemesPrefix(8) = "J"
        morphemesPrefix(9) = "C"
        morphemesPrefix(10) = "Z"
        morphemesPrefix(11) = "Ch"
        morphemesPrefix(12) = "Tr"
        morphemesPrefix(13) = "Dr"
        morphemesPrefix(14) = "Th"
        morphemesPrefix(15) = "F"
        morphemesPrefix(16) = "M"
        morphemesPrefix(17) = "P"
        morphemesPrefix(18) = "G"
        morphemesPrefix(19) = "V"
        morphemesPrefix(20) = "Fr"
        morphemesPrefix(21) = "Fl"
        morphemesPrefix(22) = "Kr"
        morphemesPrefix(23) = "Cr"
        morphemesPrefix(24) = "Sh"
        morphemesPrefix(25) = "Ar"
        morphemesPrefix(26) = "Al"
        morphemesPrefix(27) = "El"
        morphemesPrefix(28) = "Er"
        morphemesPrefix(29) = "En"
        morphemesPrefix(30) = "X"
        morphemesPrefix(31) = "Ad"
        morphemesPrefix(32) = "An"
        morphemesPrefix(33) = "Or"
        morphemesPrefix(34) = "Ael"
        morphemesPrefix(35) = "Is"
        morphemesPrefix(36) = "Il"
        morphemesPrefix(37) = "In"
        morphemesPrefix(38) = "Aer"
        morphemesPrefix(39) = "Id"
        morphemesPrefix(40) = "D"
        morphemesPrefix(41) = "R"
        morphemesPrefix(42) = "K"
        morphemesPrefix(43) = "T"
        morphemesPrefix(44) = "N"
        morphemesPrefix(45) = "M"
        morphemesPrefix(46) = "L"
        morphemesPrefix(47) = "Sc"
        morphemesPrefix(48) = "J"
        morphemesPrefix(49) = "C"
        ' Nineteen vowel groups. "a" fills four slots, so it comes up about one time in five.
        Dim morphemesMiddle(18) As String
        morphemesMiddle(0) = "a"
        morphemesMiddle(1) = "e"
        morphemesMiddle(2) = "i"
        morphemesMiddle(3) = "o"
        morphemesMiddle(4) = "u"
        morphemesMiddle(5) = "y"
        morphemesMiddle(6) = "ae"
        morphemesMiddle(7) = "a"
        morphemesMiddle(8) = "ou"
        morphemesMiddle(9) = "ea"
        morphemesMiddle(10) = "a"
        morphemesMiddle(11) = "e"
        morphemesMiddle(12) = "i"
        morphemesMiddle(13) = "o"
        morphemesMiddle(14) = "ai"
        morphemesMiddle(15) = "ae"
        morphemesMiddle(16) = "a"
        morphemesMiddle(17) = "oa"
        morphemesMiddle(18) = "ea"
        Dim morphemesPostfix(58) As String
        morphemesPostfix(0) = "r"
        morphemesPostfix(1) = "l"
        morphemesPostfix(2) = "k"
        morphemesPostfix(3) = "n"
        morphemesPostfix(4) = "m"
        morphemesPostfix(5) = "t"
        morphemesPostfix(6) = "v"
        morphemesPostfix(7) = "z"
        morphemesPostfix(8) = "d"
        morphemesPostfix(9) = "ll"
        morphemesPostfix(10) = "mn"
        morphemesPostfix(11) = "tr"
        morphemesPostfix(12) = "kl"
        morphemesPostfix(13) = "ch"
        morphemesPostfix(14) = "sh"
        morphemesPostfix(15) = "th"
        morphemesPostfix(16) = "rr"
        morphemesPostfix(17) = "nd"
        morphemesPostfix(18) = "s"
        morphemesPostfix(19) = "ss"
        morphemesPostfix(20) = "x"
        morphemesPostfix(21) = "ck"
        morphemesPostfix(22) = "r"
        morphemesPostfix(23) = "sk"
        morphemesPostfix(24) = "t"
        morphemesPostfix(25) = "nd"
        morphemesPostfix(26) = "kr"
        morphemesPostfix(27) = "l"
        morphemesPostfix(28) = "z"
        morphemesPostfix(29) = "r"
        morphemesPostfix(30) = "nc"
        morphemesPostfix(31) = "k"
        morphemesPostfix(32) = "n"
        morphemesPostfix(33) = "m"
        morphemesPostfix(34) = "t"
        morphemesPostfix(35) = "v"
        morphemesPostfix(36) = "z"
        morphemesPostfix(37) = "d"
        morphemesPostfix(38) = "ph"
        morphemesPostfix(39) = "r"
        morphemesPostfix(40) = "l"
        morphemesPostfix(41) = "k"
        morphemesPostfix(42) = "n"
        morphemesPostfix(43) = "m"
        morphemesPostfix(44) = "t"
        morphemesPostfix(45) = "v"
        morphemesPostfix(46) = "z"
        morphemesPostfix(47) = "d"
        morphemesPostfix(48) = "ll"
        morphemesPostfix(49) = "ss"
        morphemesPostfix(50) = "n"
        morphemesPostfix(51) = "s"
        morphemesPostfix(52) = "ly"
        morphemesPostfix(53) = "yl"
        morphemesPostfix(54) = "yr"
        morphemesPostfix(55) = "ry"
        morphemesPostfix(56) = "nn"
        morphemesPostfix(57) = "ns"
        morphemesPostfix(58) = "ndr"
        Dim morphemesSuffix(36) As String
        morphemesSuffix(0) = "an"
        morphemesSuffix(1) = "ar"
        morphemesSuffix(2) = "er"
        morphemesSuffix(3) = "in"
        morphemesSuffix(4) = "ax"
        morphemesSuffix(5) = "el"
        morphemesSuffix(6) = "el"
        morphemesSuffix(7) = "il"
        morphemesSuffix(8) = "in"
        morphemesSuffix(9) = "er"
        morphemesSuffix(10) = "ar"
        morphemesSuffix(11) = "an"
        morphemesSuffix(12) = "el"
        morphemesSuffix(13) = "or"
        morphemesSuffix(14) = "ur"
        morphemesSuffix(15) = "ix"
        morphemesSuffix(16) = "en"
        morphemesSuffix(17) = "i"
        morphemesSuffix(18) = "if"
        morphemesSuffix(19) = "al"
        morphemesSuffix(20) = "e"
        morphemesSuffix(21) = "y"
        morphemesSuffix(22) = "oe"
        morphemesSuffix(23) = "av"
        morphemesSuffix(24) = "ev"
        morphemesSuffix(25) = "y"
        morphemesSuffix(26) = "im"
        morphemesSuffix(27) = "ol"
        morphemesSuffix(28) = "ac"
        morphemesSuffix(29) = "oc"
        morphemesSuffix(30) = "ic"
        morphemesSuffix(31) = "ael"
        morphemesSuffix(32) = "ael"
        morphemesSuffix(33) = "ak"
        morphemesSuffix(34) = "ual"
        morphemesSuffix(35) = "oal"
        morphemesSuffix(36) = ""
        ' Thirty-one endings. Index 30 is empty and is used whenever no feminine ending should
        ' appear.
        Dim morphemesPostfixFeminine(30) As String
        morphemesPostfixFeminine(0) = "ra"
        morphemesPostfixFeminine(1) = "a"
        morphemesPostfixFeminine(2) = "an"
        morphemesPostfixFeminine(3) = "n"
        morphemesPostfixFeminine(4) = "en"
        morphemesPostfixFeminine(5) = "ri"
        morphemesPostfixFeminine(6) = "li"
        morphemesPostfixFeminine(7) = "la"
        morphemesPostfixFeminine(8) = "a"
        morphemesPostfixFeminine(9) = "ea"
        morphemesPostfixFeminine(10) = "es"
        morphemesPostfixFeminine(11) = "as"
        morphemesPostfixFeminine(12) = "ai"
        morphemesPostfixFeminine(13) = "er"
        morphemesPostfixFeminine(14) = "ah"
        morphemesPostfixFeminine(15) = "in"
        morphemesPostfixFeminine(16) = "u"
        morphemesPostfixFeminine(17) = "us"
        morphemesPostfixFeminine(18) = "ai"
        morphemesPostfixFeminine(19) = "on"
        morphemesPostfixFeminine(20) = "i"
        morphemesPostfixFeminine(21) = "ath"
        morphemesPostfixFeminine(22) = "eth"
        morphemesPostfixFeminine(23) = "ah"
        morphemesPostfixFeminine(24) = "a"
        morphemesPostfixFeminine(25) = "ae"
        morphemesPostfixFeminine(26) = "ra"
        morphemesPostfixFeminine(27) = "a"
        morphemesPostfixFeminine(28) = "an"
        morphemesPostfixFeminine(29) = "n"
        morphemesPostfixFeminine(30) = ""
        Dim morphemesPostfixMasculine(30) As String
        morphemesPostfixMasculine(0) = "om"
        morphemesPostfixMasculine(1) = "o"
        morphemesPostfixMasculine(2) = "ro"
        morphemesPostfixMasculine(3) = "n"
        morphemesPostfixMasculine(4) = "on"
        morphemesPostfixMasculine(5) = "ri"
        morphemesPostfixMasculine(6) = "li"
        morphemesPostfixMasculine(7) = "lo"
        morphemesPostfixMasculine(8) = "o"
        morphemesPostfixMasculine(9) = "us"
        morphemesPostfixMasculine(10) = "es"
        morphemesPostfixMasculine(11) = "us"
        morphemesPostfixMasculine(12) = "ai"
        morphemesPostfixMasculine(13) = "er"
        morphemesPostfixMasculine(14) = "oh"
        morphemesPostfixMasculine(15) = "ao"
        morphemesPostfixMasculine(16) = "u"
        morphemesPostfixMasculine(17) = "us"
        morphemesPostfixMasculine(18) = "ai"
        morphemesPostfixMasculine(19) = "on"
        morphemesPostfixMasculine(20) = "i"
        morphemesPostfixMasculine(21) = "ath"
        morphemesPostfixMasculine(22) = "eth"
        morphemesPostfixMasculine(23) = "o"
        morphemesPostfixMasculine(24) = "or"
        morphemesPostfixMasculine(25) = "os"
        morphemesPostfixMasculine(26) = "n"
        morphemesPostfixMasculine(27) = "o"
        morphemesPostfixMasculine(28) = "us"
        morphemesPostfixMasculine(29) = "um"
        morphemesPostfixMasculine(30) = ""

        ' After this line, a gender of 2 becomes 0 or 1. Any other value outside 0 and 1 matches
        ' neither Case below. In that event, a gendered-ending draw leaves MPFst and MPMst at 0,
        ' and the name ends in "ra" followed by "om".
        If gender = 2 Then gender = rand.Next(0, 2)
        Dim MPre, MMid, MPst, MPrst As Integer
        MPre = rand.Next(0, morphemesPrefix.Length)
        MMid = rand.Next(0, morphemesMiddle.Length)
        ' In one draw out of nine (a result of 1 from 0 to 8), the postfix is fixed at index 10,
        ' "mn". Otherwise it is chosen from all 59 entries.
        If rand.Next(0, 9) <> 1 Then MPst = rand.Next(0, morphemesPostfix.Length) Else MPst = 10
        ' Half the time the suffix is the empty entry at index 36. The other half it is drawn from
        ' all 37 entries, which also include that empty one.
        If rand.Next(0, 2) = 1 Then MPrst = rand.Next(0, morphemesSuffix.Length) Else MPrst = 36
        Dim MPFst, MPMst As Integer
        ' One draw in three adds a gendered ending. Only the table for the chosen gender is drawn
        ' from, and the other table is pointed at its empty index 30, so at most one ending adds
        ' text.
        If rand.Next(0, 3) = 1 Then
            Select Case gender
                Case 0
                    MPFst = rand.Next(0, morphemesPostfixFeminine.Length)
                    MPMst = 30
                Case 1
                    MPMst = rand.Next(0, morphemesPostfixMasculine.Length)
                    MPFst = 30
            End Select
        Else
            ' With no gendered ending, both tables point at their empty slot, so the last two
            ' pieces add nothing.
            MPFst = 30
            MPMst = 30
        End If

        ' For example, MPre 2 "K", MMid 0 "a", MPst 3 "n", MPrst 5 "el", feminine 7 "la" and
        ' masculine 30 "" give "Kanella". The same draws with MPrst 36 and no gendered ending give
        ' "Kan".
        Return morphemesPrefix(MPre) & morphemesMiddle(MMid) & morphemesPostfix(MPst) & _
            morphemesSuffix(MPrst) & morphemesPostfixFeminine(MPFst) & _
            morphemesPostfixMasculine(MPMst)
    End Function

End Class
