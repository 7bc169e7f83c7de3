''' <summary>Font and size choice, layout, Reset and Ctrl+A.</summary>
Public Class WindowTests

    <Test>
    Public Sub FontAndSizeListsSetTheBoxesFontsAndTheLayoutFollowsTheWindow()
        Dim f = MainWindow()
        Dim source = Boxes(f)(0), target = Boxes(f)(1)
        ' Setting SelectedItem runs the lists' change handling, which sets the box fonts at once
        ' without any button press.
        f.cFromSZ.SelectedItem = "18"
        f.cToSZ.SelectedItem = "20"
        Assert.That(source.Font.Size, [Is].EqualTo(18))
        Assert.That(target.Font.Size, [Is].EqualTo(20))
        f.cTo.SelectedItem = "DRChatrikWeb"
        ' DRChatrikWeb gives a bold target font and Satluj a regular one, so the second choice
        ' must clear the bold.
        Assert.That(target.Font.Bold, [Is].True)
        f.cTo.SelectedItem = "Satluj"
        Assert.That(target.Font.Bold, [Is].False)

        ' Shahmukhi output runs right to left; choosing a Gurmukhi target font turns it back.
        f.cFrom.SelectedItem = "Unicode"
        source.Text = "ਘਰ"
        Using New Dialogs()
            ' The Dialogs block answers the completion message of the Shahmukhi conversion, so the
            ' click does not wait on it.
            f.Button2.PerformClick()
        End Using
        Assert.That(target.RightToLeft, [Is].EqualTo(RightToLeft.Yes))
        f.cTo.SelectedItem = "Unicode"
        Assert.That(target.RightToLeft, [Is].EqualTo(RightToLeft.No))

        ' The boxes fill the window beside the panel, the target box under the source box.
        f.Size = New Drawing.Size(1000, 700)
        ' DoEvents lets the resize layout run before the widths are read.
        Application.DoEvents()
        Dim width = source.Width
        f.Size = New Drawing.Size(1200, 800)
        Application.DoEvents()
        ' Widening the window from 1000 to 1200 pixels must widen the source box by exactly the
        ' same 200.
        Assert.That(source.Width, [Is].EqualTo(width + 200))
        Assert.That(source.Left, [Is].GreaterThan(f.pCP.Right))
        Assert.That(target.Top, [Is].GreaterThan(source.Bottom))
        ' Equal sizes mean the two boxes split the height evenly.
        Assert.That(target.Bounds.Size, [Is].EqualTo(source.Bounds.Size))
    End Sub

    <Test>
    Public Sub ResetClearsTheClipboardAndEmptiesTheBoxesTheUserSaysYesTo()
        Dim f = MainWindow()
        Dim source = Boxes(f)(0), target = Boxes(f)(1)
        ' Each pair answers the two questions in order. The first run empties only the source box,
        ' and the second only the target box.
        For Each answers In {({"Yes", "No"}), ({"No", "Yes"})}
            source.Text = "pMjwb"
            target.Text = "ਪੰਜਾਬ"
            Clipboard.SetText("copied")
            Using d As New Dialogs(answers)
                f.bReset.PerformClick()
                Assert.That(d.Messages, [Is].EqualTo({"Empty Source Text Box", "Empty Target Text Box"}))
            End Using
            ' The clipboard is cleared whatever the answers are.
            Assert.That(Clipboard.ContainsText(), [Is].False)
            Assert.That(source.Text, [Is].EqualTo(If(answers(0) = "Yes", "", "pMjwb")))
            Assert.That(target.Text, [Is].EqualTo(If(answers(1) = "Yes", "", "ਪੰਜਾਬ")))
        Next
    End Sub

    <Test>
    Public Sub CtrlASelectsAllTheTextOfTheSourceAndOfTheTargetBox()
        Dim f = MainWindow()
        For Each box In Boxes(f)
            box.Text = "ਪੰਜਾਬ ਦੀ ਬੋਲੀ"
            box.Focus()
            box.Select(2, 0)
            ' Press pumps messages for half a second after the keys, so the selection is read only
            ' after the window has handled Ctrl+A.
            Press("ctrl+a")
            Assert.That(box.SelectionLength, [Is].EqualTo(box.TextLength))
        Next
    End Sub
End Class

''' <summary>Exit. It ends the program's windows, so the runner runs it after all others.</summary>
<Category("EndsTheProgram")>
Public Class ExitTests

    <Test>
    Public Sub ExitButtonClosesEveryWindow()
        Dim f = MainWindow()
        ' Button4 exits the program. Afterwards no form is left open, which is why this test runs
        ' last, in its own category run.
        f.Button4.PerformClick()
        Application.DoEvents()
        Assert.That(f.IsDisposed, [Is].True)
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(0))
    End Sub
End Class
