' Sends a personalised message through a WhatsApp link and records it in the correos table. Either
' constructor prepares the shared connection, colouring and sizing, and the Load handler fills the
' phone, message, country and prefix from the constructor arguments and the parametros table. The
' on-screen keyboard types into whichever text box last got focus. Pressing Enviar checks prefix,
' phone and message, opens the link, closes the form, and then writes the log row.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class frmMensaje

    ' -------------------------------------------------------------
    ' APLICACION PARA ENVIO DE MENSAJES personalizadoS de correos
    ' -------------------------------------------------------------

    ' PARAMETROS
    Private _conexion As Utilidades.ConexionBD
    ''' <summary>
    ''' The text box that last received focus; EscribirTeclado types into it and does nothing while
    ''' it is still Nothing.
    ''' </summary>
    Private txt As TextBox
    Private comprobar As New Utilidades.Comprobaciones

    Private _pais As String
    Private _cn As OleDbConnection
    Private _tamaño As Utilidades.Redimensionar

    ' modifica el color a los controles de la pantalla segun los elementos definidos
    Private _color As Utilidades.Colorear

    ' contiene los datos predeterminados para el servidor y la base de datos
    Private _iniciales As New Utilidades.VariablesIniciales
    Private _idioma As String
    Private _idiomas As Utilidades.Idiomas
    Private BaseDatos As String
    ''' <summary>
    ''' -1 means no customer is chosen. Load only looks up a phone when the value is above zero, and
    ''' the log row stores it as the client code.
    ''' </summary>
    Public CodCliente As Integer = -1
    Public Mensaje As String = ""

    ' dimensiones a las que se ajusta el formulario
    Private Alto, Ancho As Double

    Private _servidor As String = ""
    Private _basedatos As String = ""

    ''' <summary>
    ''' Standalone start: the credentials must be read before Colorear is built, because Colorear
    ''' takes _servidor and _basedatos.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' obtendra las credenciales 
        Me.CargarCredenciales(_servidor, _basedatos)
        'apertura de la conexion
        _conexion = Utilidades.ConexionBD.AbrirConexion()
        ' The form keeps the connection opened by ConexionBD so that Load and the dialogs use the
        ' same one.
        _cn = _conexion._conexion
        _tamaño = New Utilidades.Redimensionar(_cn, _servidor, _basedatos)
        _color = New Utilidades.Colorear(_cn, _servidor, _basedatos, Reflection.Assembly.GetExecutingAssembly().GetName().Name + ".exe" + Me.GetType().ToString)
        _color.ColorearFormulario(Me)
        Me.Top = 0
        Me.Left = 0

        _idioma = Constantes.IDIOMADEFECTO
        BaseDatos = obtenerNombreBD()

    End Sub

    ''' <summary>
    ''' Used when another screen already has an open connection. The caller's connection, sizing
    ''' helper, customer code and preset message are taken as they are instead of opening new ones.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, _tam As Utilidades.Redimensionar, _idioma As String, _codcliente As Integer, _mensaje As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _cn = conexion
        Me._idioma = _idioma
        _tamaño = _tam
        _servidor = disco
        _basedatos = proc

        _color = New Utilidades.Colorear(_cn, _servidor, _basedatos, Reflection.Assembly.GetExecutingAssembly().GetName().Name + ".exe" + Me.GetType().ToString)
        _color.ColorearFormulario(Me)

        Me._tamaño.ObtenerDimensiones(Ancho, Alto)
        Me._tamaño.CambiarTamaño(Me, Me.Width, Me.Height, Ancho, Alto, False)

        ' carga de idiomas
        Me.CargarIdiomas(_idioma)

        ' averigua el BD que contiene
        BaseDatos = obtenerNombreBD()

        CodCliente = _codcliente
        Mensaje = _mensaje

    End Sub

    ''' <summary>
    ''' Rebuilds the query helper over _cn so both constructors end with the same _conexion before
    ''' any query runs.
    ''' </summary>
    Private Sub frmMensaje_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' carga la de datos
        _conexion = New Utilidades.ConexionBD(_cn)

        If CodCliente > 0 Then
            txtTlf.Text = ObtenerTelefonos_Cliente(CodCliente)
        End If

        If Mensaje.Length > 0 Then
            txtMensaje.Text = Mensaje
        End If

        ' pais
        _pais = ObtenerPais()
        ' obtenerPrefijo is called directly rather than through the combo event, so the prefix
        ' comes from the stored country whether or not setting Text selects an item.
        If _pais.Length > 0 Then
            txt_Pais.Text = _pais
            obtenerPrefijo(_pais)
        End If

    End Sub

    ''' <summary>
    ''' Reads the first parametros row; a missing row or a null column gives "", which leaves the
    ''' country and prefix untouched.
    ''' </summary>
    Private Function ObtenerPais() As String
        Dim pais As String = ""
        Dim cadenaSQL As String = "Select pais from parametros"

        Dim reader As DataTableReader

        reader = _conexion.ConsultaBD_DataTableReader(cadenaSQL)
        If reader.Read Then
            pais = IIf(IsDBNull(reader("pais")), "", reader("pais"))
        End If
        reader.Close()

        Return pais
    End Function

    ''' <summary>
    ''' Besides returning telefono1, this writes the customer's name into lblNomCliente. A code with
    ''' no row returns "" and leaves the label as it was.
    ''' </summary>
    Private Function ObtenerTelefonos_Cliente(codCliente As Integer) As String

        Dim telefono As String = ""
        Dim cadenaSQL As String = "select telefono1,nombre from clientes where codcliente=" & codCliente

        Dim reader As DataTableReader
        reader = _conexion.ConsultaBD_DataTableReader(cadenaSQL)
        If reader.Read Then
            telefono = IIf(IsDBNull(reader("telefono1")), "", reader("telefono1"))
            lblNomCliente.Text = IIf(IsDBNull(reader("nombre")), "", reader("nombre"))
        End If
        reader.Close()

        Return telefono
    End Function

    Private Sub txtMensaje_TextChanged(sender As Object, e As EventArgs) Handles txtMensaje.TextChanged
        ' With the designer's MaxLength of 250, a 12-character message shows "12 / 250".
        lblCaracteres.Text = txtMensaje.Text.Length & " / " & txtMensaje.MaxLength

    End Sub


    Private Sub txt_Pais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txt_Pais.SelectedIndexChanged
        ' elige el pais
        If txt_Pais.Text.Length > 0 Then
            obtenerPrefijo(txt_Pais.Text)  ' obtiene el prefijo segun la poblacion
        End If
    End Sub

    ''' <summary>
    ''' The comparison is made in lower case, so "España" matches "españa" and gets "0034". Any
    ''' other non-empty country clears the prefix, and an empty country leaves the prefix unchanged.
    ''' </summary>
    Public Sub obtenerPrefijo(pais As String)
        'fr: 0033 - es: 0034 - po: 00351 - pt: 00351 

        If pais.Length > 0 Then
            Select Case LCase(pais)
                Case "españa" : txtPrefijo.Text = "0034"
                Case "francia" : txtPrefijo.Text = "0033"
                Case "portugal" : txtPrefijo.Text = "00351"
                Case Else
                    txtPrefijo.Text = ""
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Returns the company name from parametros, or Constantes.VACIO when the column is null.
    ''' btnEnviar_Click uses it as the sender in the log.
    ''' </summary>
    Public Function CargarDatos() As String
        Dim resultado As String = ""

        ' carga de datos
        Dim sentenciaSQL As String = "SELECT empresa FROM Parametros"
        Dim reader As DataTableReader

        reader = _conexion.ConsultaBD_DataTableReader(sentenciaSQL)
        If reader.Read Then
            resultado = IIf(IsDBNull(reader("empresa")), Constantes.VACIO, reader("empresa"))

        End If
        reader.Close()

        Return resultado
    End Function
    ''' <summary>
    ''' Builds the value list for one correos row in a fixed column order and inserts it through
    ''' Insert_BD_Local. Date and time are taken when the row is built.
    ''' </summary>
    Public Sub GuardarRegistroCorreos(remitente As String, destinatario As String, asunto As String, mensaje As String, estado As Integer, Optional tipo As String = "Puntual", Optional cliente As Long = -1)
        ' guarda el registro 
        Dim idcorreo As Integer
        ' The row id is the value stored in parametros plus one.
        idcorreo = ObtenerCodigoCorreo_Parametros()  ' se obtiene el codigo del correo

        ' A message longer than 50 characters is cut to its first 49. A 60-character text is
        ' stored as characters 0 to 48.
        If mensaje.Length > 50 Then mensaje = mensaje.Substring(0, 49)
        ' remitente, destinatario,asunto, tipo, fecha, hora, idcorreo
        Dim orden As String = ""
        orden = "('" & idcorreo & "',"
        orden &= "'" & TextoSQL(remitente) & "',"
        orden &= "'" & TextoSQL(destinatario) & "',"
        orden &= "'" & TextoSQL(asunto) & "',"
        orden &= "'" & TextoSQL(mensaje) & "',"
        orden &= "'" & DateTime.Now.ToShortDateString & "',"
        orden &= "'" & DateTime.Now.ToShortTimeString & "',"
        orden &= "'" & estado & "',"
        orden &= "'" & cliente & "',"
        orden &= "'" & TextoSQL(tipo) & "',"
        orden &= "'2')"

        _conexion.Insert_BD_Local("correos", orden, "", False, "")

    End Sub

    ''' <summary>
    ''' Doubling single quotes keeps text such as O'Neil inside its quoted literal: it becomes
    ''' O''Neil. Nothing becomes "".
    ''' </summary>
    Private Function TextoSQL(valor As String) As String
        ' duplica las comillas simples para el literal de texto
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Next id comes from parametros.idcorreo. Stored 41 gives 42; a null value or no row gives 1.
    ''' </summary>
    Private Function ObtenerCodigoCorreo_Parametros() As Integer
        Dim _id As Integer = 1 ' codigo que tendrá el correo elegido

        Dim sentencia As String = "select idcorreo from parametros"
        Dim reader As DataTableReader
        reader = _conexion.ConsultaBD_DataTableReader(sentencia)
        If reader.Read Then
            If Not IsDBNull(reader("idcorreo")) Then
                ' codigo 
                _id = Integer.Parse(reader("idcorreo").ToString) + 1
            End If
        Else
            _id = 1
        End If

        ' A stored -1 would give 0, so the id is forced up to 1.
        If _id = 0 Then _id = 1

        reader.Close()
        Return _id

    End Function

    ''' <summary>
    ''' Fields are checked in the order prefix, phone, message, and the first empty one gets a
    ''' notice and focus. EnvioMensaje closes the form before the log row is written, and the row
    ''' uses the text boxes' values at that point.
    ''' </summary>
    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        '  campos obligatorios
        If txtPrefijo.Text.Length > 0 Then
            If txtTlf.Text.Length > 0 Then
                If txtMensaje.Text.Length > 0 Then
                    ' envia el mensaje
                    EnvioMensaje(txtPrefijo.Text, txtTlf.Text, txtMensaje.Text)
                    Dim remitente As String = CargarDatos()
                    GuardarRegistroCorreos(remitente, txtTlf.Text, "Envio mensaje", txtMensaje.Text, 2020, Constantes.MENSAJE_ENVIADO, CodCliente)
                Else
                    MsgBox("Debe introducir el mensaje", MsgBoxStyle.Information, Constantes.TITULO_INFORMACION)
                    txtMensaje.Focus()
                End If
            Else
                MsgBox("Telefono incorrecto", MsgBoxStyle.Information, Constantes.TITULO_INFORMACION)
                txtTlf.Focus()
            End If
        Else
            MsgBox("Prefijo incorrecto", MsgBoxStyle.Information, Constantes.TITULO_INFORMACION)
            txtPrefijo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Prefix and phone are joined and every non-digit is removed, so "0034" and "600-11 22" become
    ''' "00346001122". The link is built from constants and opened with the system's default
    ''' handler.
    ''' </summary>
    Public Sub EnvioMensaje(prefijo As String, telefono As String, mensaje As String)
        ' Llamada a WhatsApp (API) con numero de telefono y el mensaje a enviar

        Dim sNumeroTelefono As String = prefijo & telefono
        sNumeroTelefono = Regex.Replace(sNumeroTelefono, "[^\d]+", String.Empty)
        ' The message is percent-encoded so that spaces, &, #, % and line breaks reach the link whole.
        mensaje = Uri.EscapeDataString(mensaje)

        System.Diagnostics.Process.Start(Constantes.WHATSAPP_API & sNumeroTelefono & Constantes.WHATSAPP_API_MENSAJE & mensaje)
        Me.Close()
    End Sub

    Private Sub txt_GotFocus(sender As Object, e As EventArgs) Handles txtTlf.GotFocus, txtPrefijo.GotFocus, txtMensaje.GotFocus
        txt = CType(sender, TextBox)
        ' GotFocus highlights the box and selects all of its text, so the next on-screen key
        ' replaces the whole content.
        sender.BackColor = _color.ObtenerColor_Foco
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Restores the normal text box colour from Colorear.
    ''' </summary>
    Private Sub txt_LostFocus(sender As Object, e As EventArgs) Handles txtTlf.LostFocus, txtPrefijo.LostFocus, txtMensaje.LostFocus
        sender.BackColor = _color.ObtenercolorTextBox
    End Sub

    Private Sub Tecla_Click(sender As Object, e As EventArgs) Handles bt_9.Click, bt_8.Click, bt_7.Click, bt_6.Click, bt_5.Click, bt_4.Click, bt_3.Click, bt_2.Click, bt_1.Click, bt_ce.Click, bt_0.Click, Button2.Click, Button5.Click, Button36.Click, Button35.Click, Button34.Click, Button31.Click, Button30.Click, Button29.Click, Button28.Click, Button27.Click, Button26.Click, Button25.Click, Button24.Click, Button23.Click, Button22.Click, Button21.Click, Button20.Click, Button19.Click, Button18.Click, Button17.Click, Button16.Click, Button15.Click, Button14.Click, Button13.Click, Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button33.Click, Button32.Click
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' A full selection, including an empty box, is cleared first, and the caret moves to the end
    ''' so keys always append. A one-character Tag is the character typed. Tag "Bk" deletes the last
    ''' character, Tag "Enter" adds a space, and any other longer Tag runs the send routine.
    ''' </summary>
    Public Sub EscribirTeclado(tecla As Object)
        Dim codigo As Integer
        If txt IsNot Nothing Then
            If txt.SelectionLength = txt.Text.Length Then
                txt.Text = ""
            End If
            txt.SelectionStart = txt.Text.Length
            Dim boton As Button = CType(tecla, Button)
            If boton.Tag.Length > 1 Then
                If boton.Tag = "Bk" Then
                    codigo = 8
                ElseIf boton.Tag = "Enter" Then
                    codigo = 32
                Else
                    codigo = 13
                    btnEnviar_Click(btnEnviar, Nothing)
                End If
            Else
                Dim caracter As Char = CChar(boton.Tag)
                Select Case txt.Name
                    Case "txtTlf", "txtPrefijo"
                        ' In the prefix and phone boxes each key goes through textoNumerico before
                        ' it is typed.
                        caracter = comprobar.textoNumerico(caracter, txt, 0)
                End Select
                codigo = Asc(caracter)
            End If
            ' Errors while editing the text are ignored. Code 8 removes the last character when
            ' there is one, code 13 is never appended, and a read-only box is not changed.
            On Error Resume Next
            If Not txt.ReadOnly Then
                If codigo = 8 And Len(txt.Text) > 0 Then
                    txt.Text = txt.Text.Substring(0, Len(txt.Text) - 1)
                ElseIf Not (codigo = 8) And Not (codigo = 13) Then
                    txt.Text = txt.Text & Chr(codigo)
                End If
            End If
            On Error GoTo 0
        End If
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub btnAyuda_Click(sender As Object, e As EventArgs) Handles btnAyuda.Click
        ' The help panel is laid exactly over the message box. Clicking the panel or any of its
        ' labels hides it again.
        frAyuda.Location = txtMensaje.Location
        frAyuda.Size = txtMensaje.Size
        frAyuda.Visible = True

    End Sub

    Private Sub frAyuda_Click(sender As Object, e As EventArgs) Handles frAyuda.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click, Label10.Click
        frAyuda.Visible = False
    End Sub

    ''' <summary>
    ''' After a customer is picked, the phone and name are reloaded from clientes using the new
    ''' CodCliente.
    ''' </summary>
    Private Sub cmdBuscarCliente_Click(sender As Object, e As EventArgs) Handles cmdBuscarCliente.Click
        If seleccionarCliente() Then
            ' obtencion de datos 
            Dim reader As DataTableReader = _conexion.ConsultaBD_DataTableReader("select * from clientes where codcliente=" & Me.CodCliente)
            If reader.Read Then
                Me.txtTlf.Text = IIf(IsDBNull(reader("telefono1")), "", reader("telefono1"))
                lblNomCliente.Text = IIf(IsDBNull(reader("nombre")), "", reader("nombre"))
            End If
            reader.Close()

        End If

    End Sub

    ''' <summary>
    ''' The search returns "-1" when nothing is chosen, otherwise "code|name". For example "125|..."
    ''' sets CodCliente to 125.
    ''' </summary>
    Private Function seleccionarCliente() As Boolean
        Dim valor As String
        Dim buscadorClientes As New Buscar.Clientes
        valor = buscadorClientes.Buscar(_cn)

        If valor = "-1" Then
            Return False

        Else ' ha elegido un cliente

            Me.CodCliente = CInt(Split(valor, "|")(0))
            Dim NomCliente As String = Split(valor, "|")(1)
            Return True

        End If

    End Function

    ''' <summary>
    ''' The picker gets this form's location and size. Only an OK result replaces the message text
    ''' with the chosen template.
    ''' </summary>
    Private Sub cmdSeleccionPlantilla_Click(sender As Object, e As EventArgs) Handles cmdSeleccionPlantilla.Click
        ' selecciona una plantilla para enviar 
        Dim plantilla As New frmSeleccionPlantilla(_cn, _servidor, _basedatos, _idioma, _tamaño, Me.Location, Me.Size)
        ' obtiene el valos
        If plantilla.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtMensaje.Text = plantilla.textoSeleccionado
        End If

    End Sub

    ''' <summary>
    ''' The screen is translated only when the language differs from Constantes.IDIOMADEFECTO.
    ''' </summary>
    Private Sub CargarIdiomas(idioma As String)
        ' realiza la traduccion de la pantalla de Parametros
        If idioma <> Constantes.IDIOMADEFECTO Then
            ' carga los idiomas
            _idiomas = New Utilidades.Idiomas
            _idiomas.TraducirFormulario(_cn, Me)

        End If
    End Sub

    ''' <summary>
    ''' Both outputs are reset first, so a settings file with no row leaves them empty. The file
    ''' path is built from constants around Application.StartupPath and uses its own connection,
    ''' which is closed at the end.
    ''' </summary>
    Private Sub CargarCredenciales(ByRef servidor As String, ByRef carpetaCliente As String)
        ' obtendra las credenciales 
        Dim _rutaFicheroInicial As String

        servidor = ""
        carpetaCliente = ""

        _rutaFicheroInicial = Constantes.RUTA_BD_PRINCIPALV1 & Application.StartupPath & Constantes.RUTA_BD_PRINCIPALV2
        Dim conn As New OleDbConnection(_rutaFicheroInicial)
        conn.Open()
        Dim _conect As New Utilidades.ConexionBD(conn)
        Dim reader As DataTableReader
        reader = _conect.ConsultaBD_DataTableReader(Constantes.SELECT_CREDENCIALES)
        If reader.Read Then
            servidor = reader("rutaparametros")
            carpetaCliente = reader("carpetacliente")

        End If
        conn.Close()

    End Sub

    ''' <summary>
    ''' If opening fails, the exception is swallowed and _cn stays unopened.
    ''' </summary>
    Private Sub AbrirConexion()
        Dim _rutaFicheroInicial As String = Constantes.RUTA_BD_PRINCIPALV1 & Constantes.RUTA_BD_PRINCIPALV2
        _cn = New OleDbConnection(_rutaFicheroInicial)
        Try
            _cn.Open()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Takes the data source's file name up to its first dot, so "C:\datos\tienda.mdb" gives
    ''' "TIENDA". When the connection string contains either ACCES constant, _cn.Database is used
    ''' instead. The result is always upper case.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombreBD As String = ""

        nombreBD = Split(System.IO.Path.GetFileName(Me._cn.DataSource), ".")(0) ' lleva el nombre

        If LCase(_cn.ConnectionString).Contains(Constantes.ACCES) Or LCase(_cn.ConnectionString).Contains(Constantes.ACCES2007) Then nombreBD = _cn.Database

        Return UCase(nombreBD)
    End Function

End Class
