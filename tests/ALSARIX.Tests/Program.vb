Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>Runs this assembly's tests on the main thread and prints "N passed, N failed".</summary>
Public Module Program

    ''' <summary>
    ''' Counts the results the runner reports and prints a PASS or FAIL line for each test to the
    ''' real console, which is saved when the listener is made.
    ''' </summary>
    Private Class Listener
        Implements ITestListener
        Public Passed As Integer, Failed As Integer
        ' NUnit captures Console while a test runs: write to the real one.
        Private ReadOnly out As IO.TextWriter = Console.Out

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            ' Suites also report TestFinished, and skipping them keeps the counts to single tests.
            If result.Test.IsSuite Then Return
            If result.ResultState.Status = TestStatus.Passed Then
                Passed += 1
                out.WriteLine("PASS " & result.FullName)
            Else
                ' Any status other than Passed counts as a failure, including Skipped and
                ' Inconclusive.
                Failed += 1
                out.WriteLine("FAIL " & result.FullName & ": " & result.Message & vbLf & result.StackTrace)
            End If
        End Sub

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub
        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            out.Write(output.Text)
        End Sub
        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

    ''' <summary>
    ''' STAThread together with RunOnMainThread keeps every test on the one STA thread that WinForms
    ''' windows and the clipboard need.
    ''' </summary>
    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        Dim settings As New Collections.Generic.Dictionary(Of String, Object) From {{"RunOnMainThread", True}}
        runner.Load(GetType(Program).Assembly, settings)
        ' Exit ends the program's windows: its tests run after all the others.
        Dim only = If(args.Length > 0, "<test re=""1"">" & Security.SecurityElement.Escape(args(0)) & "</test>", "")
        Dim listener As New Listener()
        ' Both runs report to the same listener, so the counts add up across the two runs.
        runner.Run(listener, TestFilter.FromXml("<filter><and>" & only & "<not><cat>EndsTheProgram</cat></not></and></filter>"))
        runner.Run(listener, TestFilter.FromXml("<filter><and>" & only & "<cat>EndsTheProgram</cat></and></filter>"))
        Console.WriteLine(listener.Passed & " passed, " & listener.Failed & " failed")
        ' Exit code 0 needs no failures and at least one pass, so a name filter that matches
        ' nothing also gives 1.
        Return If(listener.Failed = 0 AndAlso listener.Passed > 0, 0, 1)
    End Function
End Module
