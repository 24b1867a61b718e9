' Ground shared by the tests: before each one the databases made by src/datos/crear (into
' limpio/ beside the tests, see the README) are copied fresh beside the program, the xdg-open
' stand-in in stubs/ is first on PATH and records links to enlaces.txt, and the program's modal
' windows are answered by Dialogos. Rows are read back with SQLite.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Public MustInherit Class Prueba
    Protected Shared ReadOnly Carpeta As String = Application.StartupPath
    Protected Shared ReadOnly Enlaces As String = Path.Combine(Carpeta, "enlaces.txt")
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Carpeta, "..", "..", "..", "..", "stubs"))

    <SetUp>
    Public Sub Preparar()
        Dialogos.Olvidar()
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Stubs) Then
            Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("ENVIO_ENLACES", Enlaces)
        File.Delete(Enlaces)
        Dim limpio As String = Path.Combine(Carpeta, "limpio")
        For Each origen As String In Directory.GetFiles(limpio, "*", SearchOption.AllDirectories)
            Dim destino As String = Path.Combine(Carpeta, origen.Substring(limpio.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(destino))
            File.Delete(destino)
            File.Copy(origen, destino)
        Next
    End Sub

    <TearDown>
    Public Sub Cerrar()
        Dialogos.Olvidar()
        For Each abierto As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            abierto.Close()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>The program's start: the main menu from its parameterless constructor, shown.</summary>
    Protected Shared Function Menu() As frmPrincipal
        Dim principal As New frmPrincipal()
        principal.Show()
        Application.DoEvents()
        Return principal
    End Function

    ''' <summary>Sends from Envío puntual with the given phone and message, and prefix when one is given.</summary>
    Protected Shared Sub Enviar(ByVal principal As frmPrincipal, ByVal telefono As String, ByVal mensaje As String, Optional ByVal prefijo As String = Nothing)
        Dialogos.Al(Of frmMensaje)(Sub(f)
                                       If prefijo IsNot Nothing Then f.txtPrefijo.Text = prefijo
                                       f.txtTlf.Text = telefono
                                       f.txtMensaje.Text = mensaje
                                       f.btnEnviar.PerformClick()
                                       If f.Visible Then f.Close()
                                   End Sub)
        principal.btnEnvioPuntual.PerformClick()
    End Sub

    ''' <summary>Opens Envío puntual, chooses a template there and returns the message it leaves.</summary>
    Protected Shared Function MensajeElegido(ByVal principal As frmPrincipal) As String
        Dim mensaje As String = Nothing
        Dialogos.Al(Of frmMensaje)(Sub(f)
                                       f.cmdSeleccionPlantilla.PerformClick()
                                       mensaje = f.txtMensaje.Text
                                       f.Close()
                                   End Sub)
        principal.btnEnvioPuntual.PerformClick()
        Return mensaje
    End Function

    Protected Shared Function Valor(ByVal sql As String, Optional ByVal fichero As String = "Datos/Centro01.mdb") As Object
        Using conexion As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, fichero))
            conexion.Open()
            Using orden As New SqliteCommand(sql, conexion)
                Return orden.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>The links xdg-open received; it runs on its own, so this waits a little for them.</summary>
    Protected Shared Function LinksRecibidos(ByVal cuantos As Integer) As String()
        Dim limite As Date = Date.Now.AddSeconds(5)
        Do
            Dim lineas() As String = If(File.Exists(Enlaces), File.ReadAllLines(Enlaces), New String() {})
            If lineas.Length >= cuantos OrElse Date.Now > limite Then Return lineas
            Threading.Thread.Sleep(100)
        Loop
    End Function

    Protected Shared Sub Pulsar(ByVal objeto As Object, ByVal metodo As String, ParamArray ByVal argumentos() As Object)
        objeto.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(objeto, argumentos)
    End Sub

    <DllImport("libc")>
    Protected Shared Function kill(ByVal pid As Integer, ByVal senal As Integer) As Integer
    End Function
End Class

''' <summary>
''' Answers modal windows as they open: each expected window gets its action
''' posted to it, whatever the order they open in; a message box is noted by its text (Mono's MessageBoxForm keeps it in
''' msgbox_text) and closed. A window nobody expects is
''' closed after ten seconds so that a failing test does not hang.
''' </summary>
Public Class Dialogos
    Private Shared ReadOnly Pendientes As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Public Shared ReadOnly Avisos As New List(Of String)
    Private Shared WithEvents Reloj As New Timer With {.Interval = 100}
    Private Shared espera As Integer

    Public Shared Sub Al(Of T As Form)(ByVal accion As Action(Of T))
        Pendientes.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) accion(CType(f, T))))
    End Sub

    Public Shared Sub Olvidar()
        Pendientes.Clear()
        Avisos.Clear()
        Reloj.Start()
    End Sub

    Private Shared Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        Dim abiertos As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        Dim aviso As Form = abiertos.FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        If aviso IsNot Nothing Then
            Avisos.Add(aviso.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(aviso))
            aviso.Close()
        ElseIf Pendientes.Exists(Function(p) abiertos.Any(Function(f) f.GetType() Is p.Key)) Then
            Dim siguiente As KeyValuePair(Of Type, Action(Of Form)) = Pendientes.First(Function(p) abiertos.Any(Function(f) f.GetType() Is p.Key))
            Pendientes.Remove(siguiente)
            Dim ventana As Form = abiertos.Last(Function(f) f.GetType() Is siguiente.Key)
            ventana.BeginInvoke(Sub() siguiente.Value.Invoke(ventana))
            espera = 0
        ElseIf abiertos.Exists(Function(f) f.Modal) Then
            espera += 1
            If espera > 100 Then abiertos.Last(Function(f) f.Modal).Close()
        End If
    End Sub
End Class
