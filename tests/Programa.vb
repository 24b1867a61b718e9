' Runs this assembly's tests with NUnit's own runner on the main thread (the program's forms live
' there) and ends with the line "N passed, N failed"; the exit code is 1 when a test failed.
Imports System.Reflection
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Module Programa
    <STAThread>
    Function Main() As Integer
        Dim ejecutor As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        ejecutor.Load(Assembly.GetExecutingAssembly(), New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim resultado As ITestResult = ejecutor.Run(New Oyente(Console.Out), TestFilter.Empty)
        Informar(resultado)
        Console.WriteLine(resultado.PassCount & " passed, " & resultado.FailCount & " failed")
        Return If(resultado.FailCount = 0 AndAlso resultado.PassCount > 0, 0, 1)
    End Function

    Private Sub Informar(ByVal resultado As ITestResult)
        If resultado.HasChildren Then
            For Each hijo As ITestResult In resultado.Children
                Informar(hijo)
            Next
        ElseIf resultado.ResultState.Status = TestStatus.Failed Then
            Console.WriteLine("FAILED " & resultado.FullName & ": " & resultado.Message & vbLf & resultado.StackTrace)
        End If
    End Sub
End Module

''' <summary>Names each test as it starts, so a run that stops shows where.</summary>
Class Oyente
    Implements ITestListener
    Private ReadOnly salida As IO.TextWriter

    ''' <summary>NUnit takes Console.Out over while a test runs, so the names go to the one given here.</summary>
    Public Sub New(ByVal salida As IO.TextWriter)
        Me.salida = salida
    End Sub

    Public Sub TestStarted(ByVal prueba As ITest) Implements ITestListener.TestStarted
        If Not prueba.IsSuite Then salida.WriteLine(prueba.Name)
    End Sub

    Public Sub TestFinished(ByVal resultado As ITestResult) Implements ITestListener.TestFinished
    End Sub

    Public Sub TestOutput(ByVal salida As TestOutput) Implements ITestListener.TestOutput
    End Sub

    Public Sub SendMessage(ByVal mensaje As TestMessage) Implements ITestListener.SendMessage
    End Sub
End Class
