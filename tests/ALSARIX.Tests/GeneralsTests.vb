''' <summary>The coding of the data files' columns, in generals.</summary>
Public Class GeneralsTests

    <Test>
    Public Sub WhatECodeVBMakesDCodeVBReadsBack()
        ' Both calls use the same PassKey, and the coded text must differ from the input, so a
        ' coder that returns its input unchanged fails here.
        Dim coded = ALSARIX.generals.eCodeVB("ਪੰਜਾਬ ਦੀ ਬੋਲੀ", ALSARIX.generals.PassKey)
        Assert.That(coded, [Is].Not.EqualTo("ਪੰਜਾਬ ਦੀ ਬੋਲੀ"))
        Assert.That(ALSARIX.generals.dCodeVB(coded, ALSARIX.generals.PassKey), [Is].EqualTo("ਪੰਜਾਬ ਦੀ ਬੋਲੀ"))
    End Sub

    <Test>
    Public Sub ECodeXShiftsLettersButKeepsItsSeparatorsAndY()
        ' A becomes code point 425 (65 + 360). The separators, the tab, y and CRLF pass through
        ' unchanged.
        Assert.That(ALSARIX.generals.eCodeX("AB"), [Is].EqualTo(ChrW(65 + 360) & ChrW(66 + 360)))
        Assert.That(ALSARIX.generals.eCodeX("%-_," & vbTab & "y" & vbCrLf), [Is].EqualTo("%-_," & vbTab & "y" & vbCrLf))
    End Sub
End Class
