''' <summary>Gurmukhi to Urdu/Shahmukhi.</summary>
Public Class ShahmukhiTests

    ''' <summary>Puts the Unicode text in the source box and presses the Shahmukhi button.</summary>
    Private Function Convert(text As String) As String
        Dim f = MainWindow()
        f.cFrom.Text = "Unicode"
        Boxes(f)(0).Text = text
        Using New Dialogs()
            f.Button2.PerformClick()
        End Using
        Return Boxes(f)(1).Text
    End Function

    <Test>
    Public Sub ConvertsWholeWordsFromTheDataThenLetterByLetter()
        Dim f = MainWindow()
        f.cFrom.Text = "Unicode"
        Boxes(f)(0).Text = "ਪੰਜਾਬ ਦੀ ਬੋਲੀ"
        Using d As New Dialogs()
            f.Button2.PerformClick()
            Assert.That(d.Messages, [Is].EqualTo({"Urdu/ShahMukhi conversion completed"}))
        End Using
        ' ਪੰਜਾਬ and ਬੋਲੀ are whole words of data001 (letter by letter ਪੰਜਾਬ would be پنّجاب); ਦੀ is not.
        Assert.That(Boxes(f)(1).Text, [Is].EqualTo("  پنجاب  دی  بولی  "))
        Assert.That(Boxes(f)(1).RightToLeft, [Is].EqualTo(RightToLeft.Yes))
        ' a word of data001 right after itself is taken too
        Assert.That(Convert("ਬੋਲੀ ਬੋਲੀ"), [Is].EqualTo("  بولی  بولی  "))
    End Sub

    <Test>
    Public Sub LettersTakeTheirCommonShahmukhiFormsAndNasalsAtAWordsEndTheNoonGhunna()
        Assert.That(Convert("ਹਰ ਕਰ ਤਰ ਯਾਰ ਅਸਮਾਨ ਸ਼ਰਮ ਮਾਂ ਤੂੰ ਕੁੜੀਆਂ"), [Is].EqualTo("  ہر  کر  تر  یار  اسمان  شرم  ماں  تُوْں  کُڑِییاں  "))
        ' ਖ਼, ਜ਼, ਗ਼ and ਫ਼, each a consonant with the nukta sign, take their first rules' letters
        Assert.That(Convert("ਖ਼ਬਰ ਜ਼ਮੀਨ ਗ਼ਮ ਫ਼ਰਕ"), [Is].EqualTo("  خبر  ضمِین  غم  فرک  "))
    End Sub

    <Test>
    Public Sub SplitsDigitsAndPunctuationFromWordsAndPlacesVowelLetters()
        ' ਆ at a word's start, ਇ in its middle and ਆ at its end; a digit and brackets on words
        Assert.That(Convert("ਆਇਆ ਘਰ1 (ਦਿਲ)"), [Is].EqualTo("  آئِیا  گھر  1      (  دل  )    "))
    End Sub
End Class
