Imports System.Threading
Imports Xunit.Runners

''' <summary>
''' Runs this assembly's tests through xunit's runner, started as a program of its own with no
''' arguments, so that FormMain_Load finds no runner's command line in Command() and
''' Application.StartupPath is the folder that holds the program. Its last line is
''' "N passed, N failed".
''' </summary>
Module TestMain

    Function Main() As Integer
        Dim done As New ManualResetEvent(False)
        Dim passed As Integer = 0, failed As Integer = 0
        Using runner = AssemblyRunner.WithoutAppDomain(GetType(TestMain).Assembly.Location)
            runner.OnTestPassed = Sub(t)
                                      passed += 1
                                      Console.WriteLine("PASS " & t.TestDisplayName)
                                  End Sub
            runner.OnTestFailed = Sub(t)
                                      failed += 1
                                      Console.WriteLine("FAIL " & t.TestDisplayName & vbLf & t.ExceptionMessage & vbLf & t.ExceptionStackTrace)
                                  End Sub
            runner.OnExecutionComplete = Sub(t) done.Set()
            runner.Start(parallel:=False)
            done.WaitOne()
            While runner.Status <> AssemblyRunnerStatus.Idle
                Thread.Sleep(50)
            End While
        End Using
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function
End Module
