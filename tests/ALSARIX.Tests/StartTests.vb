''' <summary>The splash screen loads the data and its Continue button opens the main window.</summary>
Public Class StartTests

    <Test>
    Public Sub SplashLoadsTheDataThenContinueOpensTheMainWindow()
        Dim f = MainWindow()
        Assert.That(f.Visible, [Is].True)
        Assert.That(ALSARIX.My.MyProject.Forms.splash.Visible, [Is].False)
        Assert.That(ALSARIX.generals.sText, Does.Contain(" ਪੰਜਾਬ "))
        Dim urdu = ALSARIX.generals.dsURDU.Tables("URDU")
        Assert.That(urdu.Rows.Count, [Is].EqualTo(6))
        Assert.That(urdu.Rows(0)("F1"), [Is].EqualTo("ਪੰਜਾਬ"))
        Assert.That(urdu.Rows(0)("F2"), [Is].EqualTo("پنجاب"))
    End Sub
End Class
