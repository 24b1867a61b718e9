' Registers a new service by name. The constructors get a connection plus a disk and procedure
' pair, build the resizing and colouring helpers from them and colour the form. Load then shows a
' stored service name. Accept refuses an empty name; otherwise it clears NoProcesado on the
' Servicios rows, inserts the typed name, sets DialogResult to OK and reloads. Load rebuilds the
' shared _conBD wrapper on _conexion, so _conexion must be set before the form loads.
Imports Utilidades
Imports System.Data.OleDb
Imports System.IO

Public Class frmAltaServicio
    Dim _conexion As OleDb.OleDbConnection
    Dim Tamaño As Redimensionar
    Dim _color As Colorear
    Dim _VarIni As New VariablesIniciales
    Dim idioma_user As String
    Dim NombreBaseDatos As String
    Dim TraductorIdioma As Idiomas

    Public CodCliente As Integer = -1
    Public Mensaje As String = ""
    'Parámetros que se usan para identificar la pantalla que llama al formulario
    Private Tam_formularioAnchura As Double
    Private Tam_formularioAltura As Double
    Dim _conBD As ConexionBD
    Dim ExisteRegistro As Boolean = False
    Dim CodCliente_fw As Integer
    Dim dbMensajes As String = ""                               ' Variable con la ruta del disco a la BBDD
    Dim consulSQL As String = ""
    Dim Servidor As String = ""
    Dim Usuario As String = ""
    Dim ContraBBDD As String = ""
    Dim Puerto As String = ""
    Dim Directorio As String = ""


    ''' <summary>
    ''' Standalone constructor: opens its own connection through ConexionBD.AbrirConexion and fixes
    ''' the language to ESP, so nothing is translated and the form is not resized here.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Dim disco As String = ""
        Dim proc As String = ""
        ' Must run before Redimensionar and Colorear are built, because disco and proc are
        ' filled by reference and passed to both; they stay empty if the settings table has no row.
        AbrirConfig(disco, proc)
        _conBD = ConexionBD.AbrirConexion()
        _conexion = _conBD._conexion

        ' Creamos variable para el tamaño de la pantalla
        Tamaño = New Redimensionar(_conexion, disco, proc)

        _color = New Colorear(_conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().
                              GetName().Name + "." + Me.GetType().ToString())
        'Color    
        _color.ColorearFormulario(Me)

        Me.Top = 0
        Me.Left = 0
        idioma_user = "ESP"
        NombreBaseDatos = obtenerNombreBD()


    End Sub
    ''' <summary>
    ''' For callers that already hold a connection, disk, procedure and resize helper; unlike the
    ''' other constructor it resizes the form and may translate it.
    ''' </summary>
    Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _tam As Redimensionar, ByVal _idioma As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _conexion = conexion

        ' Creamos variable para el tamaño de la pantalla
        Tamaño = _tam

        _color = New Colorear(_conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().
                              GetName().Name + "." + Me.GetType().ToString())
        'Color
        _color.ColorearFormulario(Me)
        ' Fills both size fields by reference before CambiarTamaño scales the form's current width
        ' and height to them.
        Tamaño.ObtenerDimensiones(Tam_formularioAnchura, Tam_formularioAltura)
        Tamaño.CambiarTamaño(Me, Me.Width, Me.Height, Tam_formularioAnchura, Tam_formularioAltura, False)

        'Asignación del Idioma. Primero se usa el que se está utilizando en la llamada del formulario. 
        'Después buscamos si ha cambiado el idioma de la aplicación
        CambiarIdioma(_idioma)

        NombreBaseDatos = obtenerNombreBD()


    End Sub

    Private Sub CambiarIdioma(ByVal idioma_user As String)
        ' TraducirFormulario receives only the connection and the form, not this language code.
        If idioma_user <> "ESP" Then 'Si está definido en la llamada lo usamos como idioma inicial
            TraductorIdioma = New Idiomas
            TraductorIdioma.TraducirFormulario(_conexion, Me)
        End If


    End Sub
    Private Sub AbrirConfig(ByRef nomFich As String, ByRef proc As String)

        'RUTA PARA ABRIR EL FICHERO QUE CONTIENE LA BASE DE DATOS y el fichero BD 
        ' También el procedimiento que está trabajando
        nomFich = ""
        proc = ""
        ' The settings are read from an Access file beside the executable through a separate
        ' connection, which is closed after the first row is read.
        Dim rutaBD As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Sitio2.dat;"
        Dim conexionConfig As OleDbConnection
        conexionConfig = New OleDb.OleDbConnection(rutaBD)
        conexionConfig.Open()
        Dim conBD As ConexionBD
        conBD = New ConexionBD(conexionConfig)
        Dim Reader As DataTableReader = conBD.ConsultaBD_DataTableReader("SELECT * FROM DiscoPrincipal")
        If Reader.Read Then
            nomFich = Reader("Disco")
            proc = Reader("Procedimiento")
        End If
        conexionConfig.Close()

    End Sub

    Private Sub ConectarBD()
        _conexion = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=")

        Try
            _conexion.Open()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Takes DataSource's file name up to its first dot, in upper case: C:\Datos\mensajes.accdb
    ''' gives MENSAJES. If the connection string contains premium or platino in any case, the
    ''' connection's Database property is used instead.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim NombreBaseDatos As String = ""
        NombreBaseDatos = Split(Path.GetFileName(_conexion.DataSource), ".")(0)

        If LCase(_conexion.ConnectionString).Contains("premium") Or LCase(_conexion.ConnectionString).Contains("platino") Then
            NombreBaseDatos = _conexion.Database
        End If
        Return UCase(NombreBaseDatos)
    End Function
#Region " declaración de botones"
    Private Sub frmAltaServicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _conBD = New ConexionBD(_conexion)
        PantallaInicial()

    End Sub

    Public Sub PantallaInicial()
        ' Puts the bottom panel 20 pixels above the bottom of the primary screen's working area: a
        ' working area 1040 high and the 70-pixel panel give Top = 950.
        SeparacionPanelInferior.Top = Screen.PrimaryScreen.WorkingArea.Height - SeparacionPanelInferior.Size.Height - 20
        CargarDatos()
        txtNombre.Focus()

    End Sub

#End Region


    Private Sub bt_Salir_Click(sender As Object, e As EventArgs) Handles bt_salir.Click
        Me.Close()
    End Sub

    Private Sub txtnombre__GotFocus(sender As Object, e As EventArgs) Handles txtNombre.GotFocus
        ' sender is late bound, so this needs Option Strict off; selecting all lets typing replace
        ' the loaded name.
        sender.backColor = _color.ObtenerColor_Foco
        sender.selectAll()
    End Sub

    Private Sub txtnombre_LostFocus(sender As Object, e As EventArgs) Handles txtNombre.LostFocus
        sender.backColor = _color.ObtenercolorTextBox
    End Sub

    Private Sub bt_aceptar_Click(sender As Object, e As EventArgs) Handles bt_aceptar.Click
        ' Only an exactly empty string is refused; a name of spaces is saved.
        If txtNombre.Text = "" Then
            MsgBox("No se puede insertar un servicio vacio", MsgBoxStyle.OkOnly)
        Else
            Call GuardarDatos()
            Call CargarDatos()
        End If
    End Sub
    Sub CargarDatos()
        Dim dr_datos As DataTableReader
        Dim Sql As String
        Sql = "SELECT * FROM Servicios"
        dr_datos = _conBD.ConsultaBD_DataTableReader(Sql)
        ' Only the first row returned is shown; an empty table leaves the text box unchanged.
        If dr_datos.Read Then
            txtNombre.Text = IIf(IsDBNull(dr_datos("Nombre")), "", dr_datos("Nombre"))
            ExisteRegistro = True
        End If
        dr_datos.Close()
    End Sub

    Sub GuardarDatos()
        txtNombre.Text = IIf(IsDBNull(txtNombre.Text), "Sin Datos", txtNombre.Text)
        ' Clears NoProcesado on every existing row before the insert.
        _conBD.GrabacionBD("UPDATE Servicios SET NoProcesado ='0'")
        ' Doubling single quotes keeps a name such as O'Neil inside the SQL literal.
        _conBD.GrabacionBD("INSERT INTO Servicios (Nombre) VALUES  ( '" & Replace(txtNombre.Text, "'", "''") & "')")
        ' On a form shown with ShowDialog, setting DialogResult also closes it.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub bt_cancelar_Click(sender As Object, e As EventArgs) Handles bt_cancelar.Click
        Me.Close()
    End Sub


End Class
