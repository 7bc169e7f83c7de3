''' <summary>Font conversion, through the Start button of the main window.</summary>
Public Class ConversionTests

    ''' <summary>Puts the text in the source box, chooses the fonts and presses Start.</summary>
    Private Function Convert(text As String, source As String, target As String) As String
        Dim f = MainWindow()
        f.cFrom.Text = source
        f.cTo.Text = target
        Boxes(f)(0).Text = text
        Boxes(f)(1).Text = "unchanged"
        f.Convertion.PerformClick()
        Return Boxes(f)(1).Text
    End Function

    <Test>
    Public Sub StartConvertsAnmolLipiToUnicode()
        Using d As New Dialogs()
            Assert.That(Convert("pMjwb dI bolI", "AnmolLipi", "Unicode"), [Is].EqualTo("ਪੰਜਾਬ ਦੀ ਬੋਲੀ"))
            Assert.That(d.Messages.Single(), Does.EndWith("Process Completed"))
        End Using
    End Sub

    <Test>
    Public Sub StartRefusesEqualFonts()
        Using d As New Dialogs()
            Assert.That(Convert("ikqwb", "Satluj", "Satluj"), [Is].EqualTo("unchanged"))
            Assert.That(d.Messages, [Is].EqualTo({"Source Font and Target Font Name can't be Same"}))
        End Using
    End Sub

    <Test>
    Public Sub ShortISignMovesAcrossTheConsonantInBothDirections()
        Using New Dialogs()
            Assert.That(Convert("ikqwb", "AnmolLipi", "Unicode"), [Is].EqualTo("ਕਿਤਾਬ"))
            Assert.That(Convert("ਕਿਤਾਬ", "Unicode", "AnmolLipi"), [Is].EqualTo("ikqwb"))
            ' before a subjoined ra the sign leads the pair in the legacy font
            Assert.That(Convert("ikRpw", "AnmolLipi", "Unicode"), [Is].EqualTo("ਕ੍ਰਿਪਾ"))
        End Using
    End Sub

    <Test>
    Public Sub LegacyFontsConvertToEachOther()
        Using New Dialogs()
            Assert.That(Convert("ikqwb pMjwb", "AnmolLipi", "Satluj"), [Is].EqualTo("ÇÕåÅì ê³ÜÅì"))
            Assert.That(Convert("ikqwb pMjwb", "AnmolLipi", "Asees"), [Is].EqualTo("feskp gzikp"))
        End Using
    End Sub

    <Test>
    Public Sub UnicodeOutputKeepsTheAddakAfterUAndUu()
        Using New Dialogs()
            Assert.That(Convert("pu`q sU`q", "AnmolLipi", "Unicode"), [Is].EqualTo("ਪੁੱਤ ਸੂੱਤ"))
            Assert.That(Convert("p`kw", "AnmolLipi", "Unicode"), [Is].EqualTo("ਪੱਕਾ"))
        End Using
    End Sub

    <Test>
    Public Sub LegacySourceIsCleanedInACopyAndTheSourceBoxKeepsItsText()
        Using New Dialogs()
            Assert.That(Convert("pMMjwb", "AnmolLipi", "Unicode"), [Is].EqualTo("ਪੰਜਾਬ"))
        End Using
        Assert.That(Boxes(MainWindow())(0).Text, [Is].EqualTo("pMMjwb"))
    End Sub

    <Test>
    Public Sub EachFontsTablesKeepEveryLetterOfTheirSequences()
        Using New Dialogs()
            ' ਲੂ is ñ± in Satluj, and there ÇÂ is ਇ: a bare Â is no ਏ
            Assert.That(Convert("ਲੂਣ", "Unicode", "Satluj"), [Is].EqualTo("ñ±ä"))
            Assert.That(Convert("ÇÂ", "Satluj", "Unicode"), [Is].EqualTo("ਇ"))
            ' GuruGranthLipi's pre-pass moves ˜ before "A and keeps it
            Assert.That(Convert("e""˜A", "GuruGranthLipi", "Unicode"), [Is].EqualTo("ਕ੍ਨੌਂ"))
            ' GurbaniAkhar's nukta is æ, so its full stop stays a full stop
            Assert.That(Convert("kr.", "GurbaniAkhar", "Unicode"), [Is].EqualTo("ਕਰ."))
        End Using
    End Sub
End Class
