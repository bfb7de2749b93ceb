' Generates random but repeatable character names from integer seeds. genFullName picks a modern
' or fantasy first name and then passes a freshly drawn seed to genFantasyLastName. That function
' yields an epithet such as "the Wizard", an optional "of" prefix, a whole fantasy name, or a
' two-noun compound. Each function builds its own Random from the seed it receives. Nested calls
' get seeds drawn from the caller's generator rather than sharing it, so the same seed gives the
' same name. Reordering, adding or removing any rng.Next call changes the names that existing
' seeds produce.
Imports System.Drawing.Bitmap
Imports System.Random
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a surname-like string from seed alone. The same seed always walks the same branches
    ''' and picks the same words, because every choice comes from the local rng in a fixed order.
    ''' </summary>
    Function genFantasyLastName(seed As Integer)
        Dim full_name = ""
        ' Local generator. Every random choice below, including the seeds for nested
        ' genFantasyName calls, is drawn from it in the order written.
        Dim rng As New Random(seed)

        ' Source for the compound surnames. These words are joined in pairs, so entries should be
        ' lower case. Repeated entries such as "hunt", "grief" and "boar" make those words more
        ' likely to be picked.
        Dim nameNouns() As String = {"wood", "cloth", "ice", "wool", "steel", "druid", "rogue", "thief", "nymph", "mage", "lich", "blade", "blast", "forge", "smith", "mill", "wind", "gust", "breeze", "gnome", "dwarf", "scratch", "iron", "metal", "glass", "leather", "fire", "hair", "dust", "air", "star", "water", "milk", "wine", "beer", "bread", "sugar", "rice", "hunt", "cheese", "flour", "scroll", "boat", "hunt", "glen", "smoke", "dance", "cloud", "storm", "weather", "heat", "sun", "spark", "life", "old", "moon", "trade", "peace", "warmth", "hearth", "light", "anger", "wrath", "dark", "soft", "battle", "far", "scourge", "near", "joy", "safe", "road", "cold", "sleep", "deep", "rise", "speed", "new", "prince", "chief", "mate", "cry", "time", "trouble", "work", "grief", "virtue", "taste", "vile", "veil", "raw", "hide", "trap", "boar", "free", "king", "death", "grief", "pure", "raid", "law", "lady", "lad", "woman", "oath", "full", "man", "wench", "knight", "girl", "boy", "lass", "gator", "ape", "badger", "hill", "bat", "bear", "beaver", "horn", "bison", "boar", "bull", "camel", "cat", "djinn", "throne", "queen", "wyrm", "colt", "wight", "cow", "dirge", "crow", "deer", "doe", "dog", "blight", "elk", "silk", "ewe", "fawn", "ferret", "finch", "fish", "fox", "frog", "goat", "grizzly", "hare", "hedge", "hog", "horse", "less", "cut", "blind", "lamb", "lion", "lynx", "mare", "mink", "mole", "mouse", "mule", "ox", "imp", "pony", "grand", "grim", "ram", "rat", "blaze", "sheep", "shrew", "skunk", "snake", "steer", "tiger", "toad", "turtle", "hob", "weasel", "willow", "wolf", "blue", "fear", "rock", "tree", "bird", "stone", "falcon", "rook", "priest", "hero", "alder", "ash", "pine", "oak", "beech", "birch", "cherry", "apple", "orange", "red", "blue", "violet", "green", "grass", "flame", "white", "black", "grey", "silver", "rose", "yellow", "daisy", "devil", "elm", "demon", "angel", "beast", "dragon", "goblin", "orc", "elf", "faerie", "fey", "wild", "wilder", "path", "brown", "peach", "war", "big", "bat", "band", "back", "bad", "bell", "bead", "bee", "bug", "bear", "bark", "bean", "bunk", "beg", "boss", "bed", "day", "day", "dusk", "born", "mead", "tide", "break", "bone", "burn", "bend", "bird", "bag", "bank", "barn", "base", "bath", "beak", "beach", "beast", "built", "broom", "badge", "brook", "bridge", "breeze", "bow", "bean", "beet", "cat", "call", "cane", "cap", "coast", "cook", "care", "calm", "core", "clock", "clean", "cart", "cape", "cross", "case", "cast", "catch", "calf", "cage", "card", "cube", "crown", "crop", "creek", "crash", "crane", "crack", "court", "crab", "cost", "corn", "coop", "dog", "kick", "dead", "deal", "dish", "door", "dance", "dot", "dug", "deer", "duck", "doll", "dip", "dig", "dim", "den", "drop", "dock", "dump", "deaf", "dream", "drum", "dress", "dress", "drag", "down", "drain", "dive", "duke", "son", "shadow", "gloom", "murk", "bright", "shine", "voice", "pearl", "kiss", "gem", "dock", "dish", "coin", "dirt", "dash", "fish", "farm", "fear", "fern", "fox", "fat", "fan", "fog", "fed", "feel", "feet", "fun", "fall", "fiddle", "fell", "smile", "four", "wrack", "five", "first", "fig", "drake", "faith", "face", "fade", "fair", "feast", "fast", "fawn", "fight", "three", "flip", "food", "fork", "fresh", "fruit", "free", "foot", "ghost", "growl", "grit", "goat", "gap", "gate", "game", "gain", "grab", "dart", "guest", "grape", "grime", "guess", "grow", "globe", "gray", "gasp", "gift", "glad", "globe", "grain", "grape", "groom", "guest", "goose", "gush", "gruff", "guard", "grove", "glare", "grease", "gull", "guest", "fair", "hair", "hat", "hit", "home", "hot", "house", "help", "hen", "ham", "hop", "hand", "head", "hook", "hate", "burn", "frost", "hark", "heart", "scream", "heal", "howl", "hip", "hid", "hide", "heat", "hall", "half", "hang", "hard", "hawk", "heat", "held", "hide", "hinge", "hint", "blood", "hole", "hoof", "cairn", "horse", "horn", "hurt", "huge", "heir", "jump", "jail", "joke", "juice", "joy", "jam", "jaw", "jar", "jibe", "just", "judge", "cur", "leaf", "lawn", "lamb", "lean", "law", "loose", "look", "land", "late", "lake", "lane", "lance", "least", "lot", "lead", "lad", "low", "loon", "love", "lace", "lamb", "lamp", "last", "laugh", "leak", "less", "lean", "leg", "left", "lick", "light", "limb", "lip", "list", "live", "load", "mad", "map", "made", "mug", "step", "buck", "roan", "flag", "sky", "crest", "damn", "mine", "mob", "mole", "most", "mall", "make", "men", "heart", "eye", "miss", "mark", "meat", "more", "meal", "maid", "mane", "male", "meal", "march", "mark", "mash", "mask", "mean", "meat", "melt", "mice", "mess", "mile", "milk", "mint", "mill", "moth", "mule", "name", "nice", "nail", "neat", "nap", "nag", "net", "nine", "nose", "nest", "news", "need", "neck", "note", "noise", "noon", "near", "neigh", "next", "night", "niece", "note", "nip", "north", "nine", "numb", "nod", "ninth", "pipe", "pig", "past", "sylph", "please", "pass", "park", "part", "pup", "post", "pail", "pear", "pack", "pin", "pine", "pond", "peep", "pot", "pane", "palm", "paid", "page", "lance", "park", "patch", "peck", "peek", "perch", "porch", "pick", "rest", "rhyme", "right", "reel", "rim", "rod", "rack", "rope", "rot", "rat", "run", "ran", "rake", "rock", "red", "rook", "dirt", "rap", "race", "rain", "rug", "reap", "ring", "rip", "roof", "raft", "rag", "bride", "rare", "rang", "ranch", "rind", "road", "rice", "roost", "round", "rough", "ring", "snail", "snap", "stop", "sea", "set", "seal", "sail", "star", "store", "stink", "short", "soon", "shell", "shark", "sleep", "sleek", "smooth", "small", "stag", "hart", "stack", "stamp", "sack", "stair", "salt", "sand", "sank", "save", "scare", "scale", "scrub", "scoop", "seed", "seek", "shark", "sheep", "shot", "tail", "tap", "top", "team", "tar", "torn", "test", "tack", "tell", "tag", "task", "teach", "teeth", "tear", "tide", "tight", "tip", "toad", "tire", "toast", "told", "tool", "took", "torn", "trade", "town", "trail", "cart", "trash", "trick", "treat", "trout", "verse", "view", "vine", "voice", "yell", "wake", "walk", "wall", "wand", "warm", "warn", "wasp", "wash", "waste", "watch", "wave", "wax", "way", "week", "wear", "weave", "web", "week", "weep", "well", "wept", "west", "wet", "whale", "wharf", "south", "wheat", "wheel", "crown", "word", "witch", "wool", "whine", "whip", "sword", "yew", "bow", "mace", "arrow", "shield", "owl", "gold", "bronze", "brass", "copper", "tangle", "maze", "mist", "rust", "narrow", "high", "hag", "crone", "god", "kill", "corpse", "grave", "snow", "hope", "ghoul", "ghast", "wraith", "skin", "kin", "kiln", "axe", "guide", "wake", "jade", "quartz", "lead", "teak", "maple", "rowan", "stick", "prey", "fell", "duel", "dale", "shriek", "tooth", "fang", "claw", "ale", "wife", "groom", "round", "sharp", "fast", "drunk", "beak", "hook", "fiend", "pit", "lute", "lyre", "flute", "drum", "swan", "swine", "herd", "flight", "hang", "edge"}
        ' These five lists feed only the epithet branch, after being combined into nameWords.
        ' Entries such as "sapphire" and "hawk" appear twice, which doubles their weight in that
        ' pool.
        Dim nameAnimals() As String = {"dog", "wolf", "fox", "coyote", "jackal", "hyena", "cat", "tiger", "lynx", "lion", "cougar", "cheetah", "wildcat", "bobcat", "leopard", "jaguar", "horse", "zebra", "mule", "donkey", "pony", "mustang", "pigeon", "dove", "eagle", "hawk", "raven", "crow", "owl", "parrot", "falcon", "swan", "magpie", "sparrow", "bird", "mockingbird", "vulture", "albatross", "raven", "hawk", "hummingbird", "kingfisher", "swift", "duck", "stork", "fog", "lizard", "turtle", "snake", "serpent", "alligator", "toad", "viper", "rat", "mouse", "bat", "ferret", "mink", "weasel", "shrew", "porcupine", "rabbit", "hamster", "possum", "vole", "hare", "chipmunk", "griffon", "dragon", "phoenix", "chimera", "hydra", "kobold", "goblin", "drake", "unicorn"}
        Dim nameTitles() As String = {"Wench", "Blueberry", "Blackberry", "Hostler", "Lord", "Knight", "Knave", "Juggler", "Minstrel", "Jester", "Stallion", "Mare", "Briar", "Zombie", "Bard", "Stone", "Rogue", "Sunrise", "Sunset", "Fire", "Hound", "Swordsman", "King", "Queen", "Sailor", "Ward", "Windy", "Maid", "Kitten", "Tyrant", "Giant", "Trader", "Unicorn", "Wyvern", "Gypsy", "Phoenix", "Knave", "Centaur", "Player", "Bard", "Poet", "Priest", "Wizard", "Farmer", "Sailor", "Witch", "Lucky", "Harpy", "Dagger", "Troll", "Archer", "Star", "Moon", "Gold", "Silver", "Brass", "Copper", "Marble", "Mug", "Ogre", "Blade", "Hunter", "Duke", "Duchess", "Iron"}
        Dim nameGems() As String = {"sapphire", "quartz", "emerald", "ruby", "diamond", "opal", "garnet", "amethyst", "lapis", "agate", "obsidian", "tigereye", "jasper", "carnelion", "turquoise", "tourmaline", "topaz", "hematite", "malachite", "sapphire", "emerald", "opal"}
        Dim nameWoods() As String = {"cedar", "pine", "willow", "redwood", "spruce", "yew", "ash", "beech", "birch", "elm", "hickory", "ironwood", "mahogany", "maple", "oak", "teak", "rowan", "bone"}
        Dim nameFlowers() As String = {"red", "orange", "yellow", "green", "blue", "violet", "rose", "crimson", "white", "black", "poppy", "amber", "sunflower", "daisy", "carnation", "tulip", "lily", "oleander", "iris", "ginger", "lotus", "daffodil", "dahlia", "dandelion", "orchid", "jasmine", "lavender", "lilac", "aster", "flower"}

        Dim nameWords() As String
        ' The pool for "the ..." epithets is built by chaining array_merge over the five lists.
        ' nameNouns is not part of it. The pick below uses nameWords.Length, so any word added to
        ' these lists automatically becomes a possible choice.
        nameWords = array_merge(nameAnimals, nameTitles)
        nameWords = array_merge(nameWords, nameGems)
        nameWords = array_merge(nameWords, nameWoods)
        nameWords = array_merge(nameWords, nameFlowers)

        ' Next(0, 5) returns 0 to 4, so this epithet branch is taken with probability 1/5. The
        ' other 4/5 of seeds fall through to the surname branch.
        If rng.Next(0, 5) = 1 Then

            ' Within the epithet branch, a given name is put in front in 1 case of 4. For example,
            ' "Aldric the Bard" rather than "the Bard".
            If rng.Next(0, 4) = 1 Then
                ' The two arguments are evaluated left to right. The 0-or-1 gender draw is
                ' consumed before the seed draw, and swapping them would change every later
                ' choice.
                full_name += genFantasyName(rng.Next(0, 2), rng.Next) + " "
            End If
            full_name += "the "
            ' Only the first letter is raised by ucfirst. Title entries that are already
            ' capitalised, such as "Wizard", are unaffected, and lower-case ones such as "opal"
            ' become "Opal".
            full_name += ucfirst(nameWords(rng.Next(0, nameWords.Length)))

        Else

            ' The "of" form occurs in 1 of 3 non-epithet cases, so in 4/15 of all seeds overall.
            If rng.Next(0, 3) = 1 Then
                ' A given name before "of" occurs only inside the "of" case, 1 time in 4. An
                ' example is "Mira of Stormwind".
                If rng.Next(0, 4) = 1 Then
                    full_name += genFantasyName(rng.Next(0, 2), rng.Next) + " "
                End If

                ' The trailing space in "of " (and in "the " above) is what separates the prefix
                ' from the word appended next. No other spacing is added.
                full_name += "of "
            End If

            ' In 1 case of 3 the surname is a whole fantasy name. Otherwise it is a compound of
            ' two words from nameNouns.
            If rng.Next(0, 3) = 1 Then
                full_name += genFantasyName(rng.Next(0, 2), rng.Next)
            Else
                ' Next with a single bound returns 0 to Length - 1, so every index of nameNouns
                ' can be drawn.
                Dim first As Integer = rng.Next(nameNouns.Length)
                ' Only the first half of the compound is capitalised, giving a single word. For
                ' example, drawing "storm" then "wind" gives "Stormwind".
                full_name += ucfirst(nameNouns(first))
                Dim second As Integer
                ' Draws again until the second index differs from the first. This needs nameNouns
                ' to hold at least two entries, or the loop never ends. The indices differ but the
                ' words may not, because the list repeats words such as "hunt".
                Do
                    second = rng.Next(nameNouns.Length)
                Loop Until first <> second
                ' The second word is appended unchanged and lower case, with no separator.
                full_name += nameNouns(second)
            End If
        End If

        ' Possible shapes are "the X", "Name the X", "of X", "Name of X", or just X, where X is a
        ' fantasy name or a noun compound.
        Return full_name
    End Function

    ''' <summary>
    ''' gender is passed only to the first-name generator. Any given name embedded inside the last
    ''' name draws its own 0-or-1 gender independently.
    ''' </summary>
    Private Function genFullName(gender As Integer, seed As Integer) As String
        ' A separate generator from the one inside genFantasyLastName. Both are seeded
        ' deterministically, so the whole full name is reproducible from this one seed.
        Dim rng As New Random(seed)
        Dim fullName As String = ""

        ' Even split: a draw of 1 picks a modern first name, and a draw of 0 picks a fantasy name.
        ' Each receives its own seed from the next draw.
        If rng.Next(0, 2) = 1 Then
            fullName += genModernFirstName(gender, rng.Next)
        Else
            fullName += genFantasyName(gender, rng.Next)
        End If

        ' The last name's seed is the third draw from rng, taken after the branch choice and the
        ' first-name seed. A change to how many draws happen before this line would give different
        ' last names for the same seed.
        fullName += " " + genFantasyLastName(rng.Next)

        Return fullName
    End Function

End Class
