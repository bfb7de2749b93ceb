' Builds random fantasy-style names from fixed word lists, with each result fully determined by an
' integer seed. fullName seeds one Random and draws from it, in order, a first-name choice, a seed
' for the first name and a seed for genLastName. genLastName seeds its own Random and picks one of
' several surname patterns. Those patterns may call genName for a name part and use ucfirst to
' capitalise chosen words. For a given seed the output stays the same only while the word lists
' and the order of the R.Next calls stay unchanged. Adding a word, or inserting a draw anywhere,
' changes the names every seed produces.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Returns a surname string built from draws on a Random seeded with seed, so equal seeds give
    ''' equal surnames. About one call in five yields "the X", optionally preceded by a generated
    ''' name, with X taken from the combined wordlist. The other four in five yield a generated name
    ''' or a two-noun compound such as "Woodsmith". About a third of those are preceded by "of ",
    ''' itself optionally preceded by a generated name.
    ''' </summary>
    Function genLastName(ByVal seed As Integer)
        Dim animals() As String
        Dim flowers() As String
        Dim gems() As String
        Dim titles() As String

        Dim lastname As String = ""
        ' Every random choice below is drawn from this one generator, so the order of the R.Next
        ' calls is part of the seed-to-name mapping.
        Dim R As New Random(seed)

        Dim nouns() As String
        Dim trees() As String

        ' Pool for the compound surname. It is indexed by position, and some words appear more
        ' than once (for example "grief", "hunt" and "guest"), which gives those words a higher
        ' chance of being picked.
        nouns = {"wood", "cloth", "ice", "wool", "steel", "druid", "rogue", "thief", "nymph", "mage", _
                    "lich", "blade", "blast", "forge", "smith", "mill", "wind", "gust", "breeze", "gnome", _
                    "dwarf", "scratch", "iron", "metal", "glass", "leather", "fire", "hair", "dust", "air", _
                    "star", "water", "milk", "wine", "beer", "bread", "sugar", "rice", "hunt", "cheese", _
                    "flour", "scroll", "boat", "hunt", "glen", "smoke", "dance", "cloud", "storm", "weather", _
                    "heat", "sun", "spark", "life", "old", "moon", "trade", "peace", "warmth", "hearth", _
                    "light", "anger", "wrath", "dark", "soft", "battle", "far", "scourge", "near", "joy", _
                    "safe", "road", "cold", "sleep", "deep", "rise", "speed", "new", "prince", "chief", _
                    "mate", "cry", "time", "trouble", "work", "grief", "virtue", "taste", "vile", "veil", _
                    "raw", "hide", "trap", "boar", "free", "king", "death", "grief", "pure", "raid", _
                    "law", "lady", "lad", "woman", "oath", "full", "man", "wench", "knight", "girl", "boy", "lass", _
                    "gator", "ape", "badger", "hill", "bat", "bear", "beaver", "horn", _
                    "bison", "boar", "bull", "camel", "cat", "djinn", "throne", "queen", "wyrm", "colt", _
                    "wight", "cow", "dirge", "crow", "deer", "doe", "dog", "blight", "elk", "silk", _
                    "ewe", "fawn", "ferret", "finch", "fish", "fox", "frog", "goat", "grizzly", "hare", _
                    "hedge", "hog", "horse", "less", "cut", "blind", "lamb", "lion", "lynx", "mare", _
                    "mink", "mole", "mouse", "mule", "ox", "imp", "pony", "grand", "grim", "ram", _
                    "rat", "blaze", "sheep", "shrew", "skunk", "snake", "steer", "tiger", "toad", "turtle", _
                    "hob", "weasel", "willow", "wolf", "blue", "fear", "rock", "tree", "bird", "stone", _
                    "falcon", "rook", "priest", "hero", _
                    "alder", "ash", "pine", "oak", "beech", "birch", "cherry", "apple", "orange", "red", _
                    "blue", "violet", "green", "grass", "flame", "white", "black", "grey", "silver", "rose", _
                    "yellow", "daisy", "devil", "elm", "demon", "angel", "beast", "dragon", "goblin", "orc", _
                    "elf", "faerie", "fey", "wild", "wilder", "path", "brown", "peach", "war", "big", _
                    "bat", "band", "back", "bad", "bell", "bead", "bee", "bug", "bear", "bark", _
                    "bean", "bunk", "beg", "boss", "bed", "day", "day", "dusk", "born", "mead", _
                    "tide", "break", "bone", "burn", "bend", "bird", "bag", "bank", "barn", "base", _
                    "bath", "beak", "beach", "beast", "built", "broom", "badge", "brook", "bridge", "breeze", _
                    "bow", "bean", "beet", "cat", "call", "cane", "cap", "coast", "cook", "care", _
                    "calm", "core", "clock", "clean", "cart", "cape", "cross", "case", "cast", "catch", _
                    "calf", "cage", "card", "cube", "crown", "crop", "creek", "crash", "crane", "crack", _
                    "court", "crab", "cost", "corn", "coop", "dog", "kick", "dead", "deal", "dish", _
                    "door", "dance", "dot", "dug", "deer", "duck", "doll", "dip", "dig", "dim", _
                    "den", "drop", "dock", "dump", "deaf", "dream", "drum", "dress", "dress", "drag", _
                    "down", "drain", "dive", "duke", "son", "shadow", "gloom", "murk", "bright", "shine", _
                    "voice", "pearl", "kiss", "gem", "dock", "dish", "coin", "dirt", "dash", "fish", _
                    "farm", "fear", "fern", "fox", "fat", "fan", "fog", "fed", "feel", "feet", _
                    "fun", "fall", "fiddle", "fell", "smile", "four", "wrack", "five", "first", "fig", _
                    "drake", "faith", "face", "fade", "fair", "feast", "fast", "fawn", "fight", "three", _
                    "flip", "food", "fork", "fresh", "fruit", "free", "foot", "ghost", "growl", "grit", _
                    "goat", "gap", "gate", "game", "gain", "grab", "dart", "guest", "grape", "grime", _
                    "guess", "grow", "globe", "gray", "gasp", "gift", "glad", "globe", "grain", "grape", _
                    "groom", "guest", "goose", "gush", "gruff", "guard", "grove", "glare", "grease", "gull", _
                    "guest", "fair", "hair", "hat", "hit", "home", "hot", "house", "help", "hen", _
                    "ham", "hop", "hand", "head", "hook", "hate", "burn", "frost", "hark", "heart", _
                    "scream", "heal", "howl", "hip", "hid", "hide", "heat", "hall", "half", "hang", _
                    "hard", "hawk", "heat", "held", "hide", "hinge", "hint", "blood", "hole", "hoof", _
                    "cairn", "horse", "horn", "hurt", "huge", "heir", "jump", "jail", "joke", "juice", _
                    "joy", "jam", "jaw", "jar", "jibe", "just", "judge", "cur", "leaf", "lawn", _
                    "lamb", "lean", "law", "loose", "look", "land", "late", "lake", "lane", "lance", _
                    "least", "lot", "lead", "lad", "low", "loon", "love", "lace", "lamb", "lamp", _
                    "last", "laugh", "leak", "less", "lean", "leg", "left", "lick", "light", "limb", _
                    "lip", "list", "live", "load", "mad", "map", "made", "mug", "step", "buck", _
                    "roan", "flag", "sky", "crest", "damn", "mine", "mob", "mole", "most", "mall", _
                    "make", "men", "heart", "eye", "miss", "mark", "meat", "more", "meal", "maid", _
                    "mane", "male", "meal", "march", "mark", "mash", "mask", "mean", "meat", "melt", _
                    "mice", "mess", "mile", "milk", "mint", "mill", "moth", "mule", "name", "nice", _
                    "nail", "neat", "nap", "nag", "net", "nine", "nose", "nest", "news", "need", _
                    "neck", "note", "noise", "noon", "near", "neigh", "next", "night", "niece", "note", _
                    "nip", "north", "nine", "numb", "nod", "ninth", "pipe", "pig", "past", "sylph", _
                    "please", "pass", "park", "part", "pup", "post", "pail", "pear", "pack", "pin", _
                    "pine", "pond", "peep", "pot", "pane", "palm", "paid", "page", "lance", "park", _
                    "patch", "peck", "peek", "perch", "porch", "pick", "rest", "rhyme", "right", "reel", _
                    "rim", "rod", "rack", "rope", "rot", "rat", "run", "ran", "rake", "rock", _
                    "red", "rook", "dirt", "rap", "race", "rain", "rug", "reap", "ring", "rip", _
                    "roof", "raft", "rag", "bride", "rare", "rang", "ranch", "rind", "road", "rice", _
                    "roost", "round", "rough", "ring", "snail", "snap", "stop", "sea", "set", "seal", _
                    "sail", "star", "store", "stink", "short", "soon", "shell", "shark", "sleep", "sleek", _
                    "smooth", "small", "stag", "hart", "stack", "stamp", "sack", "stair", "salt", "sand", _
                    "sank", "save", "scare", "scale", "scrub", "scoop", "seed", "seek", "shark", "sheep", _
                    "shot", "tail", "tap", "top", "team", "tar", "torn", "test", "tack", "tell", _
                    "tag", "task", "teach", "teeth", "tear", "tide", "tight", "tip", "toad", "tire", _
                    "toast", "told", "tool", "took", "torn", "trade", "town", "trail", "cart", "trash", _
                    "trick", "treat", "trout", "verse", "view", "vine", "voice", "yell", "wake", "walk", _
                    "wall", "wand", "warm", "warn", "wasp", "wash", "waste", "watch", "wave", "wax", _
                    "way", "week", "wear", "weave", "web", "week", "weep", "well", "wept", "west", _
                    "wet", "whale", "wharf", "south", "wheat", "wheel", "crown", "word", "witch", "wool", _
                    "whine", "whip", "sword", "yew", "bow", "mace", "arrow", "shield", "owl", "gold", _
                    "bronze", "brass", "copper", "tangle", "maze", "mist", "rust", "narrow", "high", "hag", _
                    "crone", "god", "kill", "corpse", "grave", "snow", "hope", "ghoul", "ghast", "wraith", _
                    "skin", "kin", "kiln", "axe", "guide", "wake", "jade", "quartz", "lead", "teak", _
                    "maple", "rowan", "stick", "prey", "fell", "duel", "dale", "shriek", "tooth", "fang", _
                    "claw", "ale", "wife", "groom", "round", "sharp", "fast", "drunk", "beak", "hook", _
                    "fiend", "pit", "lute", "lyre", "flute", "drum", "swan", "swine", "herd", "flight", _
                    "hang", "edge"
        }
        ' animals, titles, gems, trees and flowers feed only the "the X" pattern, through
        ' wordlist. nouns is used only for the compound.
        animals = {"dog", "wolf", "fox", "coyote", "jackal", "hyena", "cat", "tiger", "lynx", "lion", _
                    "cougar", "cheetah", "wildcat", "bobcat", "leopard", "jaguar", "horse", "zebra", "mule", "donkey", _
                    "pony", "mustang", "pigeon", "dove", "eagle", "hawk", "raven", "crow", "owl", "parrot", _
                    "falcon", "swan", "magpie", "sparrow", "bird", "mockingbird", "vulture", "albatross", "raven", "hawk", _
                    "hummingbird", "kingfisher", "swift", "duck", "stork", "fog", "lizard", "turtle", "snake", "serpent", _
                    "alligator", "toad", "viper", "rat", "mouse", "bat", "ferret", "mink", "weasel", "shrew", _
                    "porcupine", "rabbit", "hamster", "possum", "vole", "hare", "chipmunk", "griffon", "dragon", "phoenix", _
                    "chimera", "hydra", "kobold", "goblin", "drake", "unicorn"}
        ' Titles are already capitalised, so ucfirst leaves them unchanged when they are picked
        ' for "the X".
        titles = {"Wench", "Blueberry", "Blackberry", "Hostler", "Lord", "Knight", "Knave", "Juggler", "Minstrel", "Jester", _
                    "Stallion", "Mare", "Briar", "Zombie", "Bard", "Stone", "Rogue", "Sunrise", "Sunset", "Fire", _
                    "Hound", "Swordsman", "King", "Queen", "Sailor", "Ward", "Windy", "Maid", "Kitten", "Tyrant", _
                    "Giant", "Trader", "Unicorn", "Wyvern", "Gypsy", "Phoenix", "Knave", "Centaur", "Player", "Bard", _
                    "Poet", "Priest", "Wizard", "Farmer", "Sailor", "Witch", "Lucky", "Harpy", "Dagger", "Troll", _
                    "Archer", "Star", "Moon", "Gold", "Silver", "Brass", "Copper", "Marble", "Mug", "Ogre", _
                    "Blade", "Hunter", "Duke", "Duchess", "Iron"}
        gems = {"sapphire", "quartz", "emerald", "ruby", "diamond", "opal", _
                    "garnet", "amethyst", "lapis", "agate", "obsidian", "tigereye", _
                    "jasper", "carnelion", "turquoise", "tourmaline", "topaz", _
                    "hematite", "malachite", "sapphire", "emerald", "opal"}
        trees = {"cedar", "pine", "willow", "redwood", "spruce", "yew", "ash", "beech", "birch", "elm", _
                    "hickory", "ironwood", "mahogany", "maple", "oak", "teak", "rowan", "bone"}
        flowers = {"red", "orange", "yellow", "green", "blue", "violet", "rose", "crimson", "white", "black", _
                    "poppy", "amber", "sunflower", "daisy", "carnation", "tulip", "lily", "oleander", "iris", "ginger", _
                    "lotus", "daffodil", "dahlia", "dandelion", "orchid", "jasmine", "lavender", "lilac", "aster", "flower"}

        ' The five lists are combined through array_merge into the single pool used for "the X".
        ' Each entry's chance is one over the combined length, so longer lists, and words listed
        ' twice, are picked more often.
        Dim wordlist As String() = array_merge(animals, titles)
        wordlist = array_merge(wordlist, gems)
        wordlist = array_merge(wordlist, trees)
        wordlist = array_merge(wordlist, flowers)

        ' R.Next(0, 5) returns 0 to 4, so comparing with 1 selects this branch with probability
        ' one in five.
        If R.Next(0, 5) = 1 Then
            'Make it X the Whatever
            If R.Next(0, 4) = 1 Then
                ' genName receives a gender of 0 or 1 and a fresh seed drawn from R. This keeps
                ' the name reproducible from the surname seed while still differing from other
                ' parts.
                lastname += genName(R.Next(0, 2), R.Next()) + " "
            End If
            lastname += "the "
            ' The upper bound of R.Next is exclusive, so passing wordlist.Length can reach the
            ' last element but never go past it.
            lastname += (ucfirst(wordlist(R.Next(0, wordlist.Length))))
        Else
            ' One chance in three of the "of" form. With the optional name this gives results such
            ' as "Name of Woodsmith" or simply "of Woodsmith". In the second case the surname
            ' itself begins with "of ".
            If R.Next(0, 3) = 1 Then
                'A Joe of Portland the Cat
                If R.Next(0, 4) = 1 Then
                    lastname += genName(R.Next(0, 2), R.Next()) + " "
                End If
                lastname += "of "
            End If

            ' Whether or not "of " was added, the surname core is a generated name (one chance in
            ' three) or a compound of two nouns (two in three).
            If R.Next(0, 3) = 1 Then
                lastname += genName(R.Next(0, 2), R.Next())
            Else
                ' fr is an index from 0 to nouns.Length - 1. Only the first noun is capitalised,
                ' so with "wood" and "smith" the result is "Woodsmith", not "WoodSmith".
                Dim fr As Integer = R.Next(nouns.Length)
                lastname += (ucfirst(nouns(fr)))
                Dim sr As Integer
                ' The loop redraws until the second index differs from the first, which requires
                ' nouns to hold at least two entries. Because of repeated words, two different
                ' indices can still produce the same word twice, such as "Griefgrief".
                Do
                    sr = R.Next(nouns.Length)
                Loop Until fr <> sr
                lastname += (nouns(sr))
            End If
        End If

        Return lastname
    End Function

    ''' <summary>
    ''' Returns a first name and a surname separated by one space, all derived from seed. The first
    ''' R.Next(0, 2) picks genModernFirstName or genName for the first name. The next draw seeds
    ''' that call, and the draw after it seeds genLastName. Swapping these calls would change every
    ''' name a seed produces.
    ''' </summary>
    Private Function fullName(gender As Integer, seed As Integer) As String
        Dim R As New Random(seed)
        Dim result As String = ""

        If R.Next(0, 2) = 1 Then
            result += genModernFirstName(gender, R.Next())
        Else
            result += genName(gender, R.Next())
        End If

        ' When genLastName picks the "of" form without a leading name, the full name reads like
        ' "Name of Woodsmith".
        result += " " + genLastName(R.Next())

        Return result
    End Function

    ''' <summary>
    ''' Returns s with its first character upper-cased and the rest untouched. For example, "wood"
    ''' gives "W" followed by "ood", which is "Wood". An empty string is returned as is rather than
    ''' indexed.
    ''' </summary>
    Private Function ucfirst(ByVal s As String) As String
        If s = "" Then
            Return ""
        Else
            ' Only character 0 of the upper-cased copy is used. s.Remove(0, 1) supplies the
            ' original remaining characters, so "oAK" becomes "OAK" and "mcDuff" stays "McDuff".
            Return s.ToUpper().Chars(0) + s.Remove(0, 1)
        End If
    End Function

    ''' <summary>
    ''' Lower-cases only the first character in the same way as ucfirst. It has no empty-string
    ''' check, so callers must pass a non-empty string or Chars(0) raises an exception.
    ''' </summary>
    Private Function lcfirst(ByVal s As String) As String
        Return s.ToLower().Chars(0) + s.Remove(0, 1)
    End Function

    ''' <summary>
    ''' Prefixes str with "a" or "an" and a space, for example "owl" gives "an owl" and "wolf" gives
    ''' "a wolf". The choice depends only on the first character being one of the lowercase letters
    ''' a, e, i, o, u. str must be non-empty.
    ''' </summary>
    Private Function makeGrammar(ByVal str As String) As String
        Dim article As String = "a"
        ' String.Contains with a Char checks whether the first letter appears in "aeiou". An
        ' upper-case vowel such as "O" is not in that string, so it keeps the article "a".
        If "aeiou".Contains(str.Chars(0)) Then
            article += "n"
        End If

        Return article + " " + str

    End Function
End Class
