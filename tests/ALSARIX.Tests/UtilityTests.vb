''' <summary>The utilities that act on the target box, from its right-click menu.</summary>
Public Class UtilityTests

    ''' <summary>Puts the text in the target box and selects the given word in it.</summary>
    Private Function Target(text As String, Optional selected As String = "") As ALSARIX.frmConvertion
        ' All tests share one window, so each call sets the target font back to Unicode and
        ' replaces the text and selection that earlier tests left behind.
        Dim f = MainWindow()
        f.cTo.Text = "Unicode"
        Dim box = Boxes(f)(1)
        box.Text = text
        ' With the default empty word, IndexOf returns 0, which leaves the caret at the start with
        ' nothing selected. A word that is given must occur in the text.
        box.SelectionStart = text.IndexOf(selected)
        box.SelectionLength = selected.Length
        Return f
    End Function

    <Test>
    Public Sub SpellCheckMarksUnknownWordsAndCopiesTheRedCopy()
        Dim f = Target("ਮੇਰਾ ਪੰਜਾਬਬ ਦੀ ਬੋਲੀ ਹੈ")
        Using d As New Dialogs()
            f.SpellCheckToolStripMenuItem.PerformClick()
            ' Single needs exactly one message box during the whole check.
            Assert.That(d.Messages.Single(), Does.StartWith("Spell Check Process Completed"))
        End Using
        ' Only the unknown word, ਪੰਜਾਬਬ, is wrapped in << >> in the target box. The known words
        ' keep their plain form.
        Assert.That(Boxes(f)(1).Text, [Is].EqualTo("ਮੇਰਾ <<ਪੰਜਾਬਬ>> ਦੀ ਬੋਲੀ ਹੈ"))
        Dim rich = f.Controls.OfType(Of RichTextBox)().Single()
        Assert.That(rich.Text, [Is].EqualTo("ਮੇਰਾ ਪੰਜਾਬਬ ਦੀ ਬੋਲੀ ਹੈ"))
        ' The rich box holds the text without markers. The unknown word starts at 5, after the
        ' four code units of ਮੇਰਾ and a space, and spans the 6 code units of ਪੰਜਾਬਬ.
        rich.Select(5, 6)
        Assert.That(rich.SelectionColor.ToArgb(), [Is].EqualTo(Drawing.Color.Red.ToArgb()))
        rich.Select(0, 4)
        Assert.That(rich.SelectionColor.ToArgb(), [Is].Not.EqualTo(Drawing.Color.Red.ToArgb()))
        ' The clipboard check compares plain text only, not the red colouring.
        Assert.That(Clipboard.GetText(), [Is].EqualTo(rich.Text))
    End Sub

    <Test>
    Public Sub SpellCheckIsRefusedUnlessTheTargetIsUnicode()
        Dim f = Target("ਮੇਰਾ ਪੰਜਾਬਬ ਦੀ")
        ' The font is set after Target, so the refusal depends on the target list alone, and the
        ' box text must stay untouched.
        f.cTo.Text = "AnmolLipi"
        Using d As New Dialogs()
            f.SpellCheckToolStripMenuItem.PerformClick()
            Assert.That(d.Messages, [Is].EqualTo({"Please select Unicode font in Target List for Spell Check"}))
        End Using
        Assert.That(Boxes(f)(1).Text, [Is].EqualTo("ਮੇਰਾ ਪੰਜਾਬਬ ਦੀ"))
    End Sub

    <Test>
    Public Sub ThesaurusListsTheSynonymsOfTheSelectedWord()
        Dim f = Target("ਠੰਢਾ ਪਾਣੀ ਪੀਓ", "ਪਾਣੀ")
        f.ThesaurusesToolStripMenuItem.PerformClick()
        ' The heading is the word and " :- ", then each synonym follows on its own line, each
        ' ending with CRLF.
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("ਪਾਣੀ :- " & vbCrLf & "ਪਾਣੀ" & vbCrLf & "ਜਲ" & vbCrLf & "ਨੀਰ" & vbCrLf))
    End Sub

    <Test>
    Public Sub EnglishToPunjabiShowsTheMeaningOfTheSelectedWord()
        Dim f = Target("a good book", "good")
        f.EnglishToPunjabiToolStripMenuItem.PerformClick()
        ' The meaning line is followed by the word-class line, and unlike the thesaurus output
        ' there is no trailing line break.
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("good :- " & vbCrLf & "ਚੰਗਾ, ਵਧੀਆ" & vbCrLf & "ਵਿਸ਼ੇਸ਼ਣ"))
    End Sub

    <Test>
    Public Sub PunjabiToEnglishShowsTheMeaningOfTheSelectedWord()
        Dim f = Target("ਮੇਰਾ ਘਰ", "ਘਰ")
        f.PunjabiToEnglishToolStripMenuItem.PerformClick()
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("ਘਰ :- " & vbCrLf & "house, home"))
    End Sub

    <Test>
    Public Sub PunjabiDictionaryShowsTheMeaningOrSaysTheWordIsMissing()
        Dim f = Target("ਨਵੀਂ ਕਿਤਾਬ", "ਕਿਤਾਬ")
        f.PunjabiDictionaryToolStripMenuItem.PerformClick()
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("ਕਿਤਾਬ :- " & vbCrLf & "ਛਪੇ ਹੋਏ ਪੰਨਿਆਂ ਦੀ ਜਿਲਦ"))
        ' Target returns the same shared window, so its result is not needed here.
        Target("ਨਵੀਂ ਕਿਤਾਬ", "ਨਵੀਂ")
        Using d As New Dialogs()
            f.PunjabiDictionaryToolStripMenuItem.PerformClick()
            Assert.That(d.Messages, [Is].EqualTo({"ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।"}))
        End Using
        ' A missing word leaves the earlier meaning in place rather than clearing the box.
        Assert.That(f.txtUtilities.Text, Does.StartWith("ਕਿਤਾਬ :- "))
    End Sub

    <Test>
    Public Sub LookupsRetryShorterFormsThenSayNotAvailable()
        Dim f = Target("ਘਰੋਂ", "ਘਰੋਂ")
        f.ThesaurusesToolStripMenuItem.PerformClick()
        ' ਘਰੋਂ has no entry, so a shorter form, ਘਰ, is looked up, and the heading shows the form
        ' that was found.
        Assert.That(f.txtUtilities.Text, Does.StartWith("ਘਰ :- " & vbCrLf & "ਘਰ" & vbCrLf & "ਮਕਾਨ"))
        ' each shorter English form is upper-cased and coded again
        Target("books", "books")
        f.EnglishToPunjabiToolStripMenuItem.PerformClick()
        ' books falls back to book, and the heading names book rather than the selected word.
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("book :- " & vbCrLf & "ਕਿਤਾਬ, ਪੁਸਤਕ" & vbCrLf & "ਨਾਂਵ"))
        ' the dictionary retries shorter only where the row found has no meaning
        Target("ਕਿਤਾਬੀ", "ਕਿਤਾਬੀ")
        f.PunjabiDictionaryToolStripMenuItem.PerformClick()
        ' ਕਿਤਾਬੀ falls back to ਕਿਤਾਬ, the form whose row has a meaning.
        Assert.That(f.txtUtilities.Text, [Is].EqualTo("ਕਿਤਾਬ :- " & vbCrLf & "ਛਪੇ ਹੋਏ ਪੰਨਿਆਂ ਦੀ ਜਿਲਦ"))
        Target("ਸੂਰਜ", "ਸੂਰਜ")
        Using d As New Dialogs()
            f.PunjabiToEnglishToolStripMenuItem.PerformClick()
            ' Neither ਸੂਰਜ nor any shorter form is found, so the same not-available message is
            ' shown.
            Assert.That(d.Messages, [Is].EqualTo({"ਇਹ ਸ਼ਬਦ ਉਪਲਬਧ ਨਹੀ ਹੈ।"}))
        End Using
    End Sub
End Class
