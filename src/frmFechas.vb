' Collects a date range from two month calendars and hands it back through the Friend fields Desde
' and Hasta, with DialogResult telling the caller whether to use them. The parameterless
' constructor reads DISCO and PROCESADOR from the local configuration table and opens its own
' connection. The other constructor reuses the caller's connection and resizer, scales the form
' and translates it. Both colour the form and derive the database name from the connection. Load
' seeds the fields and labels from each calendar's SelectionStart, and later DateChanged events
' overwrite Desde with SelectionStart and Hasta with SelectionEnd.
Public Class frmFechas
    Private MiConexion As OleDb.OleDbConnection
    Private tam As Utilidades.Redimensionar
    Private clase_color As Utilidades.Colorear
    Private VariablesIniciales As New Utilidades.VariablesIniciales
    Dim Idioma As String
    Private traductor As Utilidades.Idiomas
    Dim baseDatos As String
    Private ancho, alto As Double
    Private MiConexion_Aux As Utilidades.ConexionBD

    ''' <summary>
    ''' The caller reads Desde and Hasta after the dialog closes; they keep Date.Now only until Load
    ''' replaces them.
    ''' </summary>
    Friend Desde As Date = Date.Now
    Friend Hasta As Date = Date.Now

    Public Sub New()

        InitializeComponent()
        Dim disco As String = ""
        Dim proc As String = ""
        ' This must run before Redimensionar and Colorear are built, because both receive disco
        ' and proc.
        DatosDisco(disco, proc)
        MiConexion_Aux = Utilidades.ConexionBD.AbrirConexion()
        MiConexion = MiConexion_Aux._conexion
        tam = New Utilidades.Redimensionar(MiConexion, disco, proc)
        clase_color = New Utilidades.Colorear(MiConexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        clase_color.ColorearFormulario(Me)
        ' With StartPosition set to Manual in the designer, these coordinates pin the form to the
        ' top-left corner.
        Me.Top = 0
        Me.Left = 0
        ' This path never translates the form, so it always stays in the "CAST" language.
        Idioma = "CAST"
        baseDatos = obtenerNombreBD()
    End Sub


    Public Sub New(conexion As OleDb.OleDbConnection, disco As String, proc As String, ByVal _tam As Utilidades.Redimensionar, _idioma As String)

        InitializeComponent()
        MiConexion = conexion
        tam = _tam
        clase_color = New Utilidades.Colorear(MiConexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        clase_color.ColorearFormulario(Me)
        tam.ObtenerDimensiones(ancho, alto)
        tam.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto, False)
        TraducirFormulario(_idioma)
        baseDatos = obtenerNombreBD()
    End Sub

    Private Sub TraducirFormulario(ByVal Idioma As String)

        ' Any language other than "CAST" triggers translation of the form's texts through the
        ' connection.
        If Idioma <> "CAST" Then
            traductor = New Utilidades.Idiomas
            traductor.TraducirFormulario(MiConexion, Me)
        End If

    End Sub

    ''' <summary>
    ''' Only the first CONFIGURACION row is used; if the table is empty, both values stay as empty
    ''' strings.
    ''' </summary>
    Private Sub DatosDisco(ByRef disco As String, ByRef proc As String)

        disco = ""
        proc = ""


        ' conexion a la base de datos
        Dim con As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Datos\datos.mdb"
        Dim conexion As New OleDb.OleDbConnection(con)
        conexion.Open()
        Dim clase_conexiones As New Utilidades.ConexionBD(conexion)
        Dim lector As DataTableReader
        lector = clase_conexiones.ConsultaBD_DataTableReader("CONFIGURACION")
        If lector.Read Then
            disco = lector("DISCO")
            proc = lector("PROCESADOR")
        End If
        conexion.Close()

    End Sub
    Private Sub AbrirConexionBaseDatos()

        Dim con_datos As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.Windows.Forms.Application.StartupPath & "\Datos\datos.mdb"
        MiConexion = New OleDb.OleDbConnection(con_datos)
        Try
            MiConexion.Open()
        Catch ex As Exception

        End Try

    End Sub
    Public Function obtenerNombreBD() As String

        Dim baseDatos As String = ""
        ' For a data source of "C:\App\Datos\datos.mdb", the file name "datos.mdb" is cut at the
        ' first dot, giving "datos" and finally "DATOS"; SQL Server connections use the Database
        ' name instead.
        baseDatos = Split(IO.Path.GetFileName(MiConexion.DataSource), ".")(0)
        If LCase(MiConexion.ConnectionString).Contains("provider=sqloledb") _
            Or LCase(MiConexion.ConnectionString).Contains("driver={sql server}") Then
            baseDatos = MiConexion.Database
        End If
        Return UCase(baseDatos)
    End Function

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub bt_salir_Click(sender As Object, e As EventArgs) Handles bt_salir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub mcDesde_DateChanged(sender As Object, e As DateRangeEventArgs) Handles mcDesde.DateChanged
        ' With a multi-day selection, Desde takes the first selected day.
        Desde = mcDesde.SelectionStart
        lblDesde.Text = Desde.ToShortDateString
    End Sub
    Private Sub mcHasta_DateChanged(sender As Object, e As DateRangeEventArgs) Handles mcHasta.DateChanged
        Hasta = mcHasta.SelectionEnd
        lblHasta.Text = Hasta.ToShortDateString
    End Sub
    Private Sub frmFechas_Load(sender As Object, e As EventArgs) Handles Me.Load

        PantallaInicial()
        ' On a fresh calendar SelectionStart equals today, so the labels show today's date until
        ' the user picks another.
        Desde = mcDesde.SelectionStart
        lblDesde.Text = Desde.ToShortDateString
        Hasta = mcHasta.SelectionStart
        lblHasta.Text = Hasta.ToShortDateString
    End Sub

    Public Sub PantallaInicial()
    End Sub

    Private Sub frmFechas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only the parameterless constructor opens its own connection, so only that one is closed.
        If MiConexion_Aux IsNot Nothing Then MiConexion.Close()
    End Sub
End Class
