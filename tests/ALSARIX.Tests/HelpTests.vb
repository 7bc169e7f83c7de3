''' <summary>Help.</summary>
Public Class HelpTests

    <Test>
    Public Sub HelpShowsTheHelpTextAndEscHidesIt()
        Dim f = MainWindow()
        f.Button3.PerformClick()
        Assert.That(f.gbHelp.Visible, [Is].True)
        Assert.That(f.rtfHelp.Text, Does.Contain("Ctrl+A selects all the text"))
        ' Escape is sent as a real key press through xdotool, so it reaches whichever window has
        ' the focus.
        Press("Escape")
        Assert.That(f.gbHelp.Visible, [Is].False)
    End Sub
End Class
