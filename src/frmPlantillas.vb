Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports Utilidades
Public Class frmPlantillas

    ' Declaración de la conexión a la Base de datos
    Private _conexion As OleDbConnection
    ' Declaración de la clase que redimensiona los objetos del Formulario
    Private Tam As Redimensionar
    ' Declaracion de la clase que establece los colores del formulario
    Private _color As Colorear
    ' Declaracion de la clase de recogida de Constantes de la Aplicación
    Private Inicial As New VariablesIniciales
    ' Declaracion de la clase de Traducciones
    Private trad As Idiomas

    Private alto As Double
    Private ancho As Double
    Private desdeSeleccion As Boolean = False

#Region "Tamaño y Colores y variables públicas del fomulario"
    Private Shared _Instance As frmPlantillas
    '
    ' clase de conexión a Base de datos
    ' 
    Private con As ConexionBD
    Private MiConsulta As String = ""
    Private IdMensaje As Long = -1
    ' Indicador de que se está modificando un Mensaje ya creado
    Private nuevo_Mensaje As Boolean = False
    '
    ' Variable publica para devolver la plantilla seleccionada
    '
    Friend PlantillaSeleccionada As String = ""
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection,
                                             ByVal disco As String,
                                             ByVal proc As String,
                                             ByVal _tam As Redimensionar,
                                             ByVal _idioma As String,
                                             ByVal _desdeSeleccion As Boolean) As frmPlantillas
        Get
            If _Instance Is Nothing OrElse _Instance.IsDisposed Then
                _Instance = New frmPlantillas(conexion, disco, proc, _tam, _idioma, _desdeSeleccion)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property

    ' Variable para capturar el idioma en el que debe mostrarse el formulario
    Private idioma As String
    Private nombre_bd As String
#End Region

#Region "Inicializar Variables"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Inicializacion de Constantes
        Inicial.DevuelveConstantes()

        ' Conexión de la base de datos 
        Dim Disco As String = ""
        Dim proceso As String = ""
        DiscoProceso(Disco, proceso)
        con = ConexionBD.AbrirConexion
        _conexion = con._conexion
        Tam = New Redimensionar(_conexion, Disco, proceso)
        '
        ' hay que cambiar de color el formulario
        _color = New Colorear(_conexion, Disco, proceso, Reflection.Assembly.GetExecutingAssembly.GetName.Name + "\" + Me.GetType.ToString)
        _color.ColorearFormulario(Me)
        Me.Top = 0
        Me.Left = 0
        ' Doy valor a la variable idioma y en caso de no ser castellano debo obtener el literal traducido en otro idioma
        idioma = Inicial.Castellano
        nombre_bd = obtenerNombreBD()
    End Sub
    Public Sub New(ByVal conexion As OleDbConnection,
                   ByVal disco As String,
                   ByVal proc As String,
                   ByVal _tam As Redimensionar,
                   ByVal _idioma As String,
                   ByVal desdeSeleccion As Boolean)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Recogida del valor de las constantes
        Inicial.DevuelveConstantes()

        ' Conexión de la base de datos 
        _conexion = conexion
        Tam = _tam
        '
        ' hay que cambiar de color el formulario
        _color = New Colorear(_conexion, disco, proc, Reflection.Assembly.GetExecutingAssembly.GetName.Name + "\" + Me.GetType.ToString)
        _color.ColorearFormulario(Me)
        '
        ' Modificacion de tamaño de los objetos del formulario con respecto al formulario
        Tam.ObtenerDimensiones(ancho, alto)
        Tam.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto, False)
        '
        ' Llamada a la función que realiza la traducción de los diferentes literales
        '
        ' Si es diferente a castellano se llama a la función que hace la traducción
        TraducirFormulario(_idioma)
        '
        ' obtengo el nombre de la base de datos
        nombre_bd = obtenerNombreBD()
        Me.desdeSeleccion = desdeSeleccion
    End Sub
#End Region

#Region "Traducción del Formulario"
    ' Función que realiza la traducción al Idioma seleccionado de todos los controles 
    ' que tienen titulos en el formulario
    Private Sub TraducirFormulario(ByVal _idioma As String)
        '
        ' Si el idioma es distinto de castellano, se realiza el proceso de traducción
        ' si no, el literal por defecto es en castellano
        '
        If Not _idioma = Inicial.Castellano Then
            trad = New Idiomas
            trad.TraducirFormulario(_conexion, Me)
        End If
    End Sub
#End Region 'Traducción del Formulario

#Region "Distintas Funciones"
    '
    ' Función que devuelve los valores del disco de la Base de datos y el
    ' numero del proceso.
    '
    Private Sub DiscoProceso(ByRef Disco As String, ByRef Proceso As String)
        Disco = ""
        Proceso = ""
        Dim RutaIni As String
        RutaIni = Inicial.IniConex & Application.StartupPath & Inicial.FicheroIni
        Dim conIni As New OleDbConnection(RutaIni)
        conIni.Open()
        Dim can As New ConexionBD(conIni)
        Dim datos As DataTableReader
        datos = can.ConsultaBD_DataTableReader(Inicial.ProcesoBind)
        If datos.Read Then
            Disco = datos(Inicial.Disco)
            Proceso = datos(Inicial.Proceso)
        End If
        conIni.Close()
    End Sub
    Private Sub AbrirConexion()
        '
        ' -------------------------------------------------------------------------------------
        '  REABRIMOS LA CONEXI0N PARA INDICAR NUESTRO FICHERO INI A UTILIZAR
        ' -------------------------------------------------------------------------------------
        '
        Dim Coneccion As String = Inicial.ConexionLocal
        '
        _conexion = New OleDbConnection(Coneccion)
        Try
            _conexion.Open()
        Catch ex As Exception

        End Try
    End Sub

    Public Function obtenerNombreBD() As String
        '
        ' función para obtener el nombre de la Base de datos
        '
        Dim nombre As String = ""

        nombre = Split(System.IO.Path.GetFileName(_conexion.DataSource), ".mdb")(0)
        '
        ' En access tomo el nombre como si fuese el catalogo
        ' 
        If LCase(_conexion.ConnectionString).Contains(Inicial.accessToken) Or LCase(_conexion.ConnectionString).Contains(Inicial.accessTokenEx) Then
            nombre = _conexion.Database
        End If
        Return UCase(nombre)
    End Function
#End Region

#Region "Carga inicial"
    Private Sub frmPlantillas_Load(sender As Object, e As EventArgs) Handles Me.Load
        '
        ' Se crea una nueva conexión
        '
        con = New ConexionBD(_conexion)

        CargarPlantillas(_conexion, gridPlantillas)
        '
        ' Recojo las plantillas existentes
        '
        recogeTextoPredefinido()
        If desdeSeleccion Then
            cmdNuevo_Click(cmdNuevo, Nothing)
        End If
    End Sub
#End Region

    Private Sub recogeTextoPredefinido()
        Dim datos As DataTableReader = con.ConsultaBD_DataTableReader(Inicial.RecogetextoPredefinido)
        If datos.Read Then
            MiConsulta = IIf(IsDBNull(datos(Inicial.TextoPredefinido)), "", datos(Inicial.TextoPredefinido))
        End If
    End Sub


#Region "Botón Salir del Formulario"
    '
    ' Salida del formulario cerrándolo
    '
    Private Sub cmd_Salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Salir.Click
        If desdeSeleccion Then
            Me.DialogResult = DialogResult.Cancel
        End If
        _Instance = Nothing
        Me.Close()
    End Sub
#End Region

#Region "Botón Abrir Fichero Ayuda"
    '
    ' Botón que abre el fichero de ayuda cuando existe si no existe no hace nada
    '

    Private Sub ImagenAyuda_Click(sender As Object, e As EventArgs)
        If File.Exists(Application.StartupPath & Inicial.DirAyuda & LCase(Replace(lblTitulo.Text, Inicial.PuntoPDF, "")) & Inicial.txtAyuda) Then
            Diagnostics.Process.Start(Application.StartupPath & Inicial.DirAyuda & LCase(Replace(lblTitulo.Text, Inicial.PuntoPDF, "")) & Inicial.txtAyuda)
        End If
    End Sub
#End Region

#Region "Diferentes botones del formulario"
    '
    ' funcionalidad del botón modificar un Fichero.
    ' 
    ' cargando los datos en el Formulario para su posterior modificación.
    ' 
    Private Sub gridPlantillas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridPlantillas.CellClick
        '
        ' Proceso para la modificación de una plantilla.
        '
        If e.RowIndex > -1 Then
            nuevo_Mensaje = False
            txtNombre.Text = Me.gridPlantillas.Rows(e.RowIndex).Cells(Inicial.Nombre).Value
            txtTexto.Text = Me.gridPlantillas.Rows(e.RowIndex).Cells(Inicial.Texto).Value
            IdMensaje = Me.gridPlantillas.Rows(e.RowIndex).Cells(Inicial.Numero).Value
            nuevo_Mensaje = True
        End If
    End Sub

    Private Sub cmdNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNuevo.Click
        lblEliminar.Visible = False
        ' Al crear uno nuevo lo inicializamos
        LimpiarFormulario()
        MostrarFormModificar()
        txtNombre.Focus()
    End Sub
    Private Sub LimpiarFormulario()
        txtNombre.Text = ""
        txtTexto.Text = ""
        IdMensaje = -1
        txtNombre.Focus()
    End Sub
    '
    ' Colocar los formularios de los objetos de modificación
    '
    Private Sub MostrarFormModificar()
        frModificar.Location = fr_botones.Location
        fr_botones.Visible = False
        frModificar.Visible = True
    End Sub
    Private Sub MostrarFormBotones()
        frModificar.Location = fr_botones.Location
        fr_botones.Visible = True
        frModificar.Visible = False
        nuevo_Mensaje = False
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancelar.Click
        '
        ' Si se está eliminando el registro o Modificando, cuando se le da a salir se deja todo como estaba, sin eliminar.
        '
        MostrarFormBotones()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptar.Click
        '
        ' Si se está eliminando se borra el registro, si no se crea o se modifica
        '
        If lblEliminar.Visible Then
            con.Delete_BD_Local(Inicial.TPlantillas, "", False, Inicial.W_Numero & CStr(IdMensaje))
        Else

            If IdMensaje = -1 Then
                Dim numero As Long = obtenerNumPlantilla()
                Dim InsertSQL As String = Inicial.I_Plantillas & CStr(numero) & Inicial.V_plantillas & txtTexto.Text.Replace(Inicial.Comilla, Inicial.Comilla2).Replace(Inicial.Comilla4, Inicial.Comilla5) & Inicial.V_plantillas2 & MiConsulta & Inicial.V_plantillas2 & txtNombre.Text.Replace(Inicial.Comilla4, Inicial.Comilla5) & Inicial.V_plantillas3
                con.GrabacionBD(InsertSQL)
            Else
                ''
                'DECLARACIONES DEL LITERALES DE LAS CONSULTAS
                Dim c_Plantillas As String = Inicial.U_Plantillas & txtTexto.Text.Replace(Inicial.Comilla, Inicial.Comilla2).Replace(Inicial.Comilla4, Inicial.Comilla5) & Inicial.Comilla3
                c_Plantillas &= Inicial.Comma & Inicial.Nombre & Inicial.Fin_Linea & " = '" & txtNombre.Text.Replace(Inicial.Comilla4, Inicial.Comilla5) & Inicial.Comilla3
                Dim w_Plantillas As String = Inicial.W_NumeroUpdate & CStr(IdMensaje)
                con.Update_BD_Local(Inicial.TPlantillas, c_Plantillas, "", False, w_Plantillas, False, "", "", "", -1)
            End If
        End If
        '
        ' Limpiar formulario y recolocarle
        '
        PlantillaSeleccionada = txtTexto.Text
        LimpiarFormulario()
        CargarPlantillas(_conexion, gridPlantillas)
        MostrarFormBotones()
        '
        ' Si se desea el textoPredefinido puede Cargarlo y salir y sino sigue igual
        '
        If desdeSeleccion Then
            '
            ' Se devuelve el texto
            '
            Me.DialogResult = DialogResult.OK
            _Instance = Nothing
            Me.Close()
        End If

    End Sub

    Public Function obtenerNumPlantilla() As Long
        Dim numero As Long = 1
        Dim datos As DataTableReader = con.ConsultaBD_DataTableReader(Inicial.maxPlantillas)
        If datos.Read Then
            If IsDBNull(datos(Inicial.Maximo)) Then
                numero = 1
            Else
                numero = datos(Inicial.Maximo) + 1
            End If
        End If
        Return numero
    End Function

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If IdMensaje > -1 Then
            lblEliminar.Visible = True
            MostrarFormModificar()
        Else
            MsgBox("No se ha seleccionado ningún Registro para Eliminar.", MsgBoxStyle.Information, "Borrar Plantilla")
        End If
    End Sub

#End Region

#Region "funciones de activación de los diferentes objetos"
#Region "Foco en ENTER"
    '
    ' Activación de ENTER para el ingeso de datos
    '
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNombre.GotFocus, txtTexto.GotFocus
        sender.BackColor = _color.ObtenerColor_Foco
        sender.SelectAll()
    End Sub
    Private Sub txtNombre_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNombre.LostFocus, txtTexto.LostFocus
        sender.BackColor = _color.ObtenercolorTextBox
    End Sub

    '
    ' Evento cuando cambia el texto de la plantilla
    '
    Private Sub txtTexto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTexto.TextChanged
        '
        ' Se muestra el número de caracteres del texto.
        '
        lblNumCaracteres.Text = txtTexto.Text.Length
        If nuevo_Mensaje Then
            lblEliminar.Visible = False
            MostrarFormModificar()
        End If
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNombre.TextChanged
        If nuevo_Mensaje Then
            lblEliminar.Visible = False
            MostrarFormModificar()
        End If
    End Sub
    ' Se anulan los caracteres no permitidos en el texto
    Private Sub txtTexto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTexto.KeyPress
        Select Case CStr(e.KeyChar)
            Case "/", "|", "@", "#", "~", "¬", "%", "&", "¿", "?", "[", "]", "*", "+"
                e.KeyChar = Chr(0)
            Case Else
        End Select
    End Sub
#End Region
#End Region

End Class
