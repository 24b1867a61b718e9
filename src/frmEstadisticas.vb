' Lists in a grid the messages dated between FechaDesde and FechaHasta, and counts the rejected
' rows against all the others. A constructor prepares the connection, colouring, sizing and
' language. On Load, PantallaInicial writes the date labels, then CargarGrid fills the grid from
' the table named by obtenerNombreBD, and CalcularEstadisticas counts and tints the rows already in the
' grid.
Imports Utilidades
Imports System.IO

Public Class frmEstadisticas
    ''' <summary>
    ''' Must be set before Load, either by the parameterised constructor or by the caller, because
    ''' the labels and the query read them there.
    ''' </summary>
    Public FechaDesde As Date
    Public FechaHasta As Date

    Private conexion As OleDb.OleDbConnection
    Private tam As Redimensionar
    Private col As Colorear
    Private ini As VariablesIniciales = New VariablesIniciales
    Private Idioma As String
    Private traductor As Idiomas
    Private BD As String
    Public CodCliente As Integer = -1

    Private anchoPorDefecto As Double
    Private altoPorDefecto As Double

    Private ConBD As ConexionBD

    Sub New()

        ' Llamada necesaria al diseñador.
        InitializeComponent()

        ' Inserte cualquier inicialización después de la llamada a InitializeComponent().
        Dim discoDatos As String = ""
        Dim procedencia As String = ""

        ' Runs before Colorear and Redimensionar are built because it fills discoDatos and
        ' procedencia, which both take as arguments.
        ObtenerRutas(discoDatos, procedencia)
        Me.ConBD = ConexionBD.AbrirConexion
        Me.conexion = Me.ConBD._conexion
        Me.tam = New Redimensionar(conexion, discoDatos, procedencia)
        Me.col = New Colorear(conexion, discoDatos, procedencia,
                              System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "\" & Me.GetType.ToString)
        ' Must follow InitializeComponent so the designer's controls already exist when the form
        ' is coloured.
        Me.col.ColorearFormulario(Me)

        Me.Top = 0
        Me.Left = 0

        Me.Idioma = "ESP"
        Me.BD = obtenerNombreBD()
    End Sub

    Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _tam As Redimensionar, ByVal _idioma As String,
            ByVal _desde As Date, ByVal _hasta As Date)

        ' Llamada necesaria al diseñador.
        InitializeComponent()

        ' Inserte cualquier inicialización después de la llamada a InitializeComponent().
        Me.conexion = conexion
        Me.tam = _tam
        Me.col = New Colorear(conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "\" & Me.GetType.ToString)
        Me.col.ColorearFormulario(Me)
        ' The default width and height go through ObtenerDimensiones first and only then into
        ' CambiarTamaño, so this order must stay.
        Me.tam.ObtenerDimensiones(Me.anchoPorDefecto, Me.altoPorDefecto)
        Me.tam.CambiarTamaño(Me, Me.Width, Me.Height, anchoPorDefecto, altoPorDefecto, False)

        IdiomaPorDefecto(_idioma)

        Me.BD = obtenerNombreBD()
        Me.FechaDesde = _desde
        Me.FechaHasta = _hasta
    End Sub

    Private Sub IdiomaPorDefecto(ByVal Idioma As String)
        'INDICAMOS EL IDIOMA DEL FORMULARIO
        If Idioma <> "ESP" Then
            traductor = New Utilidades.Idiomas
            traductor.TraducirFormulario(conexion, Me)
        End If
    End Sub

    Private Sub ObtenerRutas(ByRef discoDatos As String, ByRef procedencia As String)
        discoDatos = ""
        procedencia = ""
        Dim cadenaConexion As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Datos\envioMensajes.mdb"
        Dim conn As OleDb.OleDbConnection = New OleDb.OleDbConnection(cadenaConexion)

        conn.Open()
        Dim cn As New ConexionBD(conn)
        Dim dtr As DataTableReader = cn.ConsultaBD_DataTableReader("Select * From CONFI")
        ' Only the first CONFI row is read; with no rows both outputs keep the values set above.
        If dtr.Read Then
            discoDatos = dtr("disco_datos")
            procedencia = dtr("carpeta_datos")
        End If
        conn.Close()
    End Sub

    Public Function obtenerNombreBD() As String
        Dim BD As String = ""
        ' Takes the data source file name up to its first dot, so C:\Datos\envio.mdb gives envio;
        ' for Access or ACE connection strings the Database property is used instead, and the
        ' upper-cased result is the table CargarGrid queries.
        BD = Split(Path.GetFileName(Me.conexion.DataSource), ".")(0)
        If LCase(Me.conexion.ConnectionString).Contains("access") Or LCase(Me.conexion.ConnectionString).Contains("microsoft.ace.oledb") Then BD = Me.conexion.Database
        Return UCase(BD)
    End Function

    Private Sub frmEstadisticas_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Wraps the same conexion both constructors keep, so every query below goes through it.
        Me.ConBD = New ConexionBD(conexion)
        PantallaInicial()
    End Sub

    Sub PantallaInicial()
        lblDesde.Text = FechaDesde.ToShortDateString
        lblHasta.Text = FechaHasta.ToShortDateString

        Me.CargarGrid()
        Me.CalcularEstadisticas()
    End Sub

    Private Sub bt_salir_Click(sender As Object, e As EventArgs) Handles bt_salir.Click
        Me.Close()
    End Sub

    Private Sub CargarGrid()
        ' Dates are written month first inside # delimiters, as Access date literals expect, and
        ' BETWEEN includes both end dates. Fecha is the number yyyymmdd, so 12 January and
        ' 2 November of a year stay apart and sort in order.
        Dim consultaSQL As String = "SELECT uc_destinatario AS Destinatario, uc_asunto AS Asunto, uc_mensaje AS Mensaje, " _
            & "DatePart('yyyy',uc_fecha) * 10000 + DatePart('m',uc_fecha) * 100 + DatePart('d',uc_fecha) AS Fecha," _
            & " uc_estado AS Estado FROM " & BD & " WHERE uc_fecha BETWEEN #" & Format(Me.FechaDesde, "MM/dd/yyyy") & "# And #" _
            & Format(Me.FechaHasta, "MM/dd/yyyy") & "#"

        Me.gridEstadisticas.DataSource = Me.ConBD.ConsultaBD_DataTable(consultaSQL)
    End Sub

    Private Sub CalcularEstadisticas()
        Dim enviados As Integer = 0
        Dim rechazados As Integer = 0

        For Each fila As DataGridViewRow In Me.gridEstadisticas.Rows
            Dim valor As Object = fila.Cells("Estado").Value
            ' Only the exact status Rechazado counts as rejected and tints its row; any other
            ' status value is counted as sent.
            If valor = "Rechazado" Then
                rechazados += 1
                Me.lblRechazados.Text = rechazados
                fila.DefaultCellStyle.BackColor = Color.MistyRose
            Else
                enviados += 1
                Me.lblEnviados.Text = enviados
            End If
        Next
    End Sub
End Class
