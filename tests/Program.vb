Imports Xunit.Runners

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its own start does, with My.Application running Form1 on this thread, and
''' runs this assembly's tests with xunit against it once the window is up. Prints "N passed, N failed".
''' </summary>
Module Program

    ''' <summary>
    ''' Ends the process at once: at a normal exit Mono finalizes the forms left over and can throw
    ''' once the display connection is closed.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc", EntryPoint:="_exit")>
    Private Sub ExitNow(code As Integer)
    End Sub

    Function Main() As Integer

        Dim runner As AssemblyRunner = AssemblyRunner.WithoutAppDomain(GetType(Program).Assembly.Location)
        runner.OnTestFailed = Sub(info) Console.WriteLine("FAIL " & info.TestDisplayName & ": " & info.ExceptionMessage & vbLf & info.ExceptionStackTrace)
        runner.OnTestPassed = Sub(info) Console.WriteLine("pass " & info.TestDisplayName)
        runner.OnExecutionComplete =
            Sub(info)
                Console.WriteLine("{0} passed, {1} failed", info.TotalTests - info.TestsFailed - info.TestsSkipped, info.TestsFailed)
                ExitNow(If(info.TestsFailed = 0 AndAlso info.TotalTests > 0, 0, 1))
            End Sub

        Dim startTests As EventHandler = Nothing
        startTests = Sub()
                         RemoveHandler Application.Idle, startTests
                         Ui.Window = VeldaZa.My.MyProject.Forms.Form1
                         runner.Start(parallel:=False)
                     End Sub
        AddHandler Application.Idle, startTests

        VeldaZa.My.MyProject.Application.Run(New String() {})
        Return 1

    End Function

End Module
