' Stand-in for the desktop shell that opens links and documents. Debian's Mono 6.8 finds xdg-open
' for Process.Start(link) but never runs it ("Cannot find the specified file"). Compiled with the
' program, this class takes the place of System.Diagnostics.Process, as stubs/OleDb.vb does for
' OleDb, with the members the program calls: Start(link or document) runs xdg-open with it, and
' the rest hands on to Mono's own Process.
Imports System.Reflection

Namespace Global.System.Diagnostics

    Public Class Process

        Private Shared ReadOnly Mono As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Private ReadOnly _proceso As Object

        Public Sub New()
            _proceso = Activator.CreateInstance(Mono)
        End Sub

        Private Sub New(ByVal proceso As Object)
            _proceso = proceso
        End Sub

        Public ReadOnly Property StartInfo As ProcessStartInfo
            Get
                Return _proceso.StartInfo
            End Get
        End Property

        Public Function Start() As Boolean
            Return _proceso.Start()
        End Function

        Public Sub Kill()
            _proceso.Kill()
        End Sub

        Public Sub WaitForExit()
            _proceso.WaitForExit()
        End Sub

        Public Shared Function Start(ByVal fileName As String) As Process
            Dim p As New Process
            p.StartInfo.FileName = "xdg-open"
            p.StartInfo.Arguments = """" & fileName.Replace("""", "\""") & """"
            p.StartInfo.UseShellExecute = False
            p.Start()
            Return p
        End Function

        Public Shared Function GetProcessesByName(ByVal processName As String) As Process()
            Dim procesos() As Object = Mono.InvokeMember("GetProcessesByName", BindingFlags.InvokeMethod, Nothing, Nothing, New Object() {processName})
            Return Array.ConvertAll(procesos, Function(p) New Process(p))
        End Function

    End Class

End Namespace
