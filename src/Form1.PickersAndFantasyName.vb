' Picks random entries from string arrays and builds invented names from fragment tables, all
' driven by a seeded Random, so the same seed and inputs give the same result. Each method makes
' its own Random from the seed it is given, so two calls sharing a seed draw the same number
' sequence. splic and doublesplic join several distinct picks into an English list and blank each
' chosen slot in the caller's array. gen returns one entry, and genFantasyName concatenates a
' prefix, vowel, consonant, suffix and gendered ending. array_merge concatenates two arrays, first
' then second.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Function array_merge(ByVal array1 As String(), ByVal array2 As String()) As String()
        ' VB array bounds are upper indices, so lengths 2 and 3 give indices 0 to 4, five slots.
        Dim ret As String() = New String(array1.Length + array2.Length - 1) {}
        array1.CopyTo(ret, 0)
        array2.CopyTo(ret, array1.Length)
        Return ret
    End Function
    ''' <summary>
    ''' Every chosen entry is overwritten with "" in the passed array, so entries already empty are
    ''' never chosen and the caller sees the array depleted afterwards.
    ''' </summary>
    Function splic(ByRef stuff() As String, min As Integer, max As Integer, seed As Int32) As String
        Dim rand = New Random(seed)
        ' The subtraction makes the loop yield between min and max items, so stuff needs that many
        ' non-empty entries or the retry loop never ends.
        Dim num = rand.Next(min, max + 1) - 1
        Dim joined = ""
        For i = 0 To num
            Dim pick = rand.Next(0, stuff.Length)
            While stuff(pick) = ""
                pick = rand.Next(0, stuff.Length)
            End While

            joined = joined + stuff(pick)
            stuff(pick) = ""
            ' With num 2 (three items), i 0 adds ", ", i 1 adds " and ", and i 2 adds nothing,
            ' giving "A, B and C"; with num 0 a single item has no separator.
            If i < num - 1 Then
                joined = joined + ", "
            ElseIf i < num Then
                joined = joined + " and "
            End If
        Next
        Return joined
    End Function
    Function doublesplic(ByRef stuff() As String, adj() As String, adjchance As Integer, min As Integer, max As Integer, seed As Int32) As String
        Dim rand = New Random(seed)
        Dim num = rand.Next(min, max + 1) - 1
        Dim joined = ""
        For i = 0 To num
            ' An adjective is put before the item only when the draw equals 1, roughly one time in
            ' adjchance; with adjchance 1 the draw is always 0, so none is added. Adjectives are
            ' not blanked and may repeat.
            If rand.Next(0, adjchance) = 1 Then joined = joined + adj(rand.Next(0, adj.Length)) + " "
            Dim pick = rand.Next(0, stuff.Length)
            While stuff(pick) = ""
                pick = rand.Next(0, stuff.Length)
            End While

            joined = joined + stuff(pick)
            stuff(pick) = ""
            If i < num - 1 Then
                joined = joined + ", "
            ElseIf i < num Then
                joined = joined + " and "
            End If
        Next
        Return joined
    End Function
    Function gen(ByVal stuff() As String, ByVal seed As Int32) As String
        Dim rand = New Random(seed)
        Return stuff(rand.Next(0, stuff.Length))
    End Function

    ''' <summary>
    ''' Gender 0 gives a feminine ending, 1 a masculine ending, and 2 is first turned into 0 or 1 at
    ''' random.
    ''' </summary>
    Function genFantasyName(gender As Integer, seed As Int32)
        Dim r As New System.Random(seed)
        Dim prefixes() As String = {"D", "R", "K", "T", "N", "B", "L", "S", "J", "C", "Z", "Ch", "Tr", "Dr", "Th", "F", "M", "P", "G", "V", "Fr", "Fl", "Kr", "Cr", "Sh", "Ar", "Al", "El", "Er", "En", "X", "Ad", "An", "Or", "Ael", "Is", "Il", "In", "Aer", "Id", "D", "R", "K", "T", "N", "M", "L", "Sc", "J", "C"}
        Dim vowels() As String = {"a", "e", "i", "o", "u", "y", "ae", "a", "ou", "ea", "a", "e", "i", "o", "ai", "ae", "a", "oa", "ea"}
        Dim consonants() As String = {"r", "l", "k", "n", "m", "t", "v", "z", "d", "ll", "mn", "tr", "kl", "ch", "sh", "th", "rr", "nd", "s", "ss", "x", "ck", "r", "sk", "t", "nd", "kr", "l", "z", "r", "nc", "k", "n", "m", "t", "v", "z", "d", "ph", "r", "l", "k", "n", "m", "t", "v", "z", "d", "ll", "ss", "n", "s", "ly", "yl", "yr", "ry", "nn", "ns", "ndr"}
        Dim suffixes = {"an", "ar", "er", "in", "ax", "el", "el", "il", "in", "er", "ar", "an", "el", "or", "ur", "ix", "en", "i", "if", "al", "e", "y", "oe", "av", "ev", "y", "im", "ol", "ac", "oc", "ic", "ael", "ael", "ak", "ual", "oal", ""}
        Dim feminineEnds = {"ra", "a", "an", "n", "en", "ri", "li", "la", "a", "ea", "es", "as", "ai", "er", "ah", "in", "u", "us", "ai", "on", "i", "ath", "eth", "ah", "a", "ae", "ra", "a", "an", "n", ""}
        Dim masculineEnds = {"om", "o", "ro", "n", "on", "ri", "li", "lo", "o", "us", "es", "us", "ai", "er", "oh", "ao", "u", "us", "ai", "on", "i", "ath", "eth", "o", "or", "os", "n", "o", "us", "um", ""}
        If gender = 2 Then gender = r.Next(0, 2)

        Dim prefix = r.Next(0, prefixes.Length)
        Dim vowel = r.Next(0, vowels.Length)
        Dim consonant As Integer
        ' Eight times in nine the consonant is random; otherwise the fixed entry at index 10 is
        ' used.
        If Not r.Next(0, 9) = 1 Then
            consonant = r.Next(0, consonants.Length)
        Else
            consonant = 10
        End If
        Dim suffix As Integer
        If r.Next(0, 2) = 1 Then
            suffix = r.Next(0, suffixes.Length)
        Else
            ' The last entry is empty, so half the names get no suffix.
            suffix = suffixes.Length - 1
        End If
        Dim feminineEnd As Integer
        Dim masculineEnd As Integer
        ' One name in three gets a gendered ending; the other gender's table is set to its empty
        ' last entry, so at most one ending is appended.
        If r.Next(0, 3) = 1 Then
            Select Case gender
                Case 0
                    feminineEnd = r.Next(0, feminineEnds.Length)
                    masculineEnd = masculineEnds.Length - 1
                Case 1
                    masculineEnd = r.Next(0, masculineEnds.Length)
                    feminineEnd = feminineEnds.Length - 1
            End Select
        Else
            feminineEnd = feminineEnds.Length - 1
            ' Relies on feminineEnds and masculineEnds having equal length, so this also points at
            ' the empty last entry of masculineEnds.
            masculineEnd = feminineEnds.Length - 1
        End If
        ' For example prefix "K", vowel "a", consonant "r", the empty suffix and empty endings
        ' give "Kar".
        Return prefixes(prefix) + vowels(vowel) + consonants(consonant) + suffixes(suffix) + feminineEnds(feminineEnd) + masculineEnds(masculineEnd)
    End Function
End Class
