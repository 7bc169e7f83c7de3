Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Drives the program's windows as a user would.</summary>
Public Module Ui

    Private window As ALSARIX.frmConvertion

    ''' <summary>
    ''' Starts the program as My.Application does, once: the splash screen loads the data, then its
    ''' Continue button opens the main window.
    ''' </summary>
    Public Function MainWindow() As ALSARIX.frmConvertion
        If window Is Nothing Then
            Dim splash = ALSARIX.My.MyProject.Forms.splash
            splash.Show()
            Using d As New Dialogs()
                Assert.That(WaitFor(Function() splash.Panel1.Visible, 30), "the splash never offered Continue")
                Assert.That(d.Messages, [Is].Empty)
            End Using
            splash.bContinue.PerformClick()
            window = ALSARIX.My.MyProject.Forms.frmConvertion
            Application.DoEvents()
        End If
        Return window
    End Function

    ''' <summary>The source box and the target box, the two text boxes the window adds to itself.</summary>
    Public Function Boxes(f As Form) As TextBox()
        Return f.Controls.OfType(Of TextBox)().ToArray()
    End Function

    ''' <summary>Presses keys on the real keyboard (xdotool, e.g. "ctrl+a"), then lets the window take them.</summary>
    Public Sub Press(keys As String)
        Using xdotool = Diagnostics.Process.Start("xdotool", "key " & keys)
            xdotool.WaitForExit()
        End Using
        WaitFor(Function() False, 0.5)
    End Sub

    ''' <summary>Pumps the window messages until the condition holds or the seconds run out.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Answers each message box the program shows, in turn with the given button texts (then OK or
    ''' the first button), and keeps the text of each. Once made, its timer answers every box that
    ''' follows with OK, so that no test hangs on a dialog.
    ''' </summary>
    Public Class Dialogs
        Implements IDisposable
        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly answers As Queue(Of String)
        Private Shared current As Dialogs
        Private Shared ReadOnly seen As New HashSet(Of Form)
        Private Shared WithEvents ticker As New Timer With {.Interval = 100, .Enabled = True}

        Public Sub New(ParamArray answers As String())
            Me.answers = New Queue(Of String)(answers)
            current = Me
        End Sub

        Private Shared Sub Answer(sender As Object, e As EventArgs) Handles ticker.Tick
            For Each box In Application.OpenForms.Cast(Of Form)().ToArray()
                If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible OrElse seen.Contains(box) Then Continue For
                seen.Add(box)
                Dim wanted = "OK"
                If current IsNot Nothing Then
                    current.Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    If current.answers.Count > 0 Then wanted = current.answers.Dequeue()
                End If
                Dim buttons = box.Controls.OfType(Of Button)()
                Dim button = If(buttons.FirstOrDefault(Function(b) b.Text = wanted), buttons.First())
                button.PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            current = Nothing
        End Sub
    End Class
End Module
