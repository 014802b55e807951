''' <summary>
''' Runs this assembly's NUnit tests on the main thread, where the forms live, prints each result and
''' ends with "N passed, N failed"; the exit code is the number that failed.
''' </summary>
Module Program

    <STAThread()>
    Function Main() As Integer
        Dim runner As New NUnit.Framework.Api.NUnitTestAssemblyRunner(New NUnit.Framework.Api.DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object) From {{NUnit.FrameworkPackageSettings.RunOnMainThread, True}})
        Dim result As NUnit.Framework.Interfaces.ITestResult = runner.Run(NUnit.Framework.Internal.TestListener.NULL, NUnit.Framework.Internal.TestFilter.Empty)
        Report(result)
        Console.WriteLine("{0} passed, {1} failed", result.PassCount, result.FailCount)
        Return If(result.PassCount = 0, 1, result.FailCount)
    End Function

    Private Sub Report(ByVal result As NUnit.Framework.Interfaces.ITestResult)
        For Each child In result.Children
            Report(child)
        Next
        If Not result.HasChildren Then Console.WriteLine("{0}: {1} {2}{3}", result.ResultState, result.FullName, result.Message, result.StackTrace)
    End Sub
End Module
