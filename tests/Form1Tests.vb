''' <summary>
''' Tests Form1 in two ways: some build it the way the program starts and show it, so its Load
''' handler fills the portraits and texts before buttons are clicked, while others construct Form1
''' directly and call its generators with fixed seeds. Private members such as the summary method
''' and the PortraitNames field are reached by reflection with NonPublic and Instance flags. Each
''' test disposes its form through Using. The clipboard test sets the system clipboard itself before
''' checking it.
''' </summary>
Public Class Form1Tests

    ' Creates Form1 as the program's start does, through My.MyApplication.OnCreateMainForm, and
    ' shows it, which runs its Load handler.
    Private Shared Function ShowMainForm() As Form1
        ' MyApplication is found by its full name and created with nonPublic True. MainForm is
        ' read only after OnCreateMainForm has run, because that call sets it.
        Dim appType = GetType(Form1).Assembly.GetType("PortraitCharGen.My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As Form1 = appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        form.Show()
        Return form
    End Function

    Private Shared Function Find(form As Form1, name As String) As Control
        ' Find searches nested containers too and takes the first match, so a missing name throws
        ' IndexOutOfRangeException on the empty result.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Summary(form As Form1, seed As Integer) As String
        ' Invokes the private summary method with the seed as its only argument and returns its
        ' result as a String.
        Return GetType(Form1).GetMethod("summary", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {seed})
    End Function

    <Fact>
    Public Sub StartShowsTheWindowWithItsPortraitsAndInfoText()
        Using form = ShowMainForm()
            Assert.Equal("Character Generator", form.Text)
            Dim tabs As TabControl = Find(form, "TabControl1")
            Assert.Equal({"Generator", "Info"}, tabs.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
            ' The expected text is read from Form1's resources under Label3.Text, so the test
            ' follows the resource file rather than a copied string.
            Dim info As String = New ComponentModel.ComponentResourceManager(GetType(Form1)).GetString("Label3.Text")
            Assert.Contains("Generate Character", info)
            Assert.Equal(info, Find(form, "Label3").Text)
            Dim names As List(Of String) = GetType(Form1).GetField("PortraitNames", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
            Assert.Equal(60, names.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateCharacterShowsAPortraitFromTheSetAndADescription()
        Using form = ShowMainForm()
            CType(Find(form, "genBtn"), Button).PerformClick()
            ' The PictureBox image is converted to Bitmap so its size and pixels can be checked.
            Dim portrait As Bitmap = CType(Find(form, "imgBox"), PictureBox).Image
            Assert.Equal(New Size(300, 400), portrait.Size)
            ' Each bitmap in the project resources is reduced to its top-left pixel; the
            ' portrait's centre pixel at 150, 200 must equal one of these shades.
            Dim shades = New Resources.ResourceManager("PortraitCharGen.Resources", GetType(Form1).Assembly) _
                .GetResourceSet(Globalization.CultureInfo.InvariantCulture, True, True).Cast(Of DictionaryEntry) _
                .Select(Function(e) CType(e.Value, Bitmap).GetPixel(0, 0))
            Assert.Contains(portrait.GetPixel(150, 200), shades)
            ' For example, "A tall elf. Likes cats. " followed by two line breaks matches: a
            ' lower-case description, one to three more sentences, then two CRLF or LF pairs at
            ' the end.
            Assert.Matches("^An? [a-z -]+\. ([^.]+\. ){1,3}(\r?\n){2}$", Find(form, "contentBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPortraitDoesNothingBeforeAPortraitThenCopiesIt()
        Using form = ShowMainForm()
            Dim copyBtn As Button = Find(form, "copyBtn")
            ' Known text is set first so that a click before any portrait exists can be seen to
            ' leave the clipboard unchanged.
            Clipboard.SetText("before")
            copyBtn.PerformClick()
            Assert.Equal("before", Clipboard.GetText())
            CType(Find(form, "genBtn"), Button).PerformClick()
            copyBtn.PerformClick()
            Assert.True(Clipboard.ContainsImage())
        End Using
    End Sub

    <Fact>
    Public Sub NameGeneratorsRepeatForASeedAndDrawFromTheGendersLists()
        Using form As New Form1()
            ' Wrapping each generator as Func(Of Integer, Object) lets one loop check that equal
            ' seeds give equal output; splic gets a new array on each call.
            For Each generate As Func(Of Integer, Object) In {
                    Function(s) form.genName(2, s), Function(s) form.genLastName(s), Function(s) form.genFantasyName(2, s),
                    Function(s) form.genFantasyLastName(s), Function(s) form.genModernFirstName(1, s),
                    Function(s) form.genModernLastName(0, s), Function(s) form.splic({"a", "b", "c", "d", "e"}, 1, 3, s)}
                Assert.Equal(generate(12345), generate(12345))
            Next
            ' At seed 6, gender 0 and 1 differ only in the final vowel, and the fantasy generator
            ' gives the same strings as genName.
            Assert.Equal("Tassocah", form.genName(0, 6))
            Assert.Equal("Tassocoh", form.genName(1, 6))
            Assert.Equal("Tassocah", form.genFantasyName(0, 6))
            Assert.Equal("Tassocoh", form.genFantasyName(1, 6))
            Assert.Equal("Phylicia", form.genModernFirstName(0, 0))
            Assert.Equal("Nigel", form.genModernFirstName(1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub SummaryArticleAgreesWithTheWordAfterIt()
        Using form As New Form1()
            For seed = 0 To 199
                Dim words = Summary(form, seed).Split(" "c)
                ' The article must be "An" exactly when the next word starts with a lower-case
                ' vowel, as in "An elf" against "A dwarf".
                Assert.Equal(If("aeiou".Contains(words(1)(0)), "An", "A"), words(0))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SummaryNeverRepeatsASectionKind()
        Dim kinds = {"^(Likes|Is a sucker for|Loves|Enjoys) ", "^(Dislikes|Is annoyed by|Hates|Avoids) ", "^Favourite sin is ",
                     "^One of their hobbies is ", "^[A-Z][a-z]+ and (not )?very [a-z]+$", "^An? .* (them|life|possessions|things)$"}
        Using form As New Form1()
            For seed = 0 To 199
                Dim sections = Summary(form, seed).Split({". "}, StringSplitOptions.None)
                ' For "A tall elf. Likes cats. Hates rain. " plus the line breaks, splitting on ".
                ' " gives four parts, and Skip(1) with Take(Length - 2) keeps just the middle two
                ' sections.
                Dim found = sections.Skip(1).Take(sections.Length - 2) _
                    .Select(Function(s) Array.FindIndex(kinds, Function(k) Regex.IsMatch(s, k))).ToList()
                ' An index of -1 means a section matched none of the six kinds; an equal distinct
                ' count means no kind appears twice.
                Assert.DoesNotContain(-1, found)
                Assert.Equal(found.Count, found.Distinct().Count())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SplicJoinsDistinctPicksAsAListAndBlanksThem()
        Using form As New Form1()
            Dim stuff = {"a", "b", "c", "d", "e", "f"}
            Dim joined As String = form.splic(stuff, 3, 3, 7)
            Assert.Matches("^[a-f], [a-f] and [a-f]$", joined)
            Dim picks = joined.Split({", ", " and "}, StringSplitOptions.None)
            Assert.Equal(3, picks.Distinct().Count())
            ' Exactly three entries of the caller's array are empty afterwards, so splic blanks
            ' the items it picked.
            Assert.Equal(3, stuff.Count(Function(s) s = ""))
        End Using
    End Sub

    <Fact>
    Public Sub ModernLastNameStartsWithItsSpace()
        Using form As New Form1()
            For seed = 0 To 99
                Assert.Matches("^ [A-Z]", form.genModernLastName(0, seed))
            Next
        End Using
    End Sub

End Class
