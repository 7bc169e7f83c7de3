''' <summary>Job 2: font conversion, through the Start button of the main window.</summary>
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
End Class
