' Lists the appointments of the date chosen in dtFecha by filling gridCitas from the citastelefono
' table over the shared OleDb connection. It marks rows with no phone, counts total and valid
' rows, and lets the user hide the marked rows. Instance hands out one shared form. The
' constructor builds, colours, resizes and translates the form, and Load then reads the business
' settings and fills the grid. The LightPink back colour that ContarFilas puts on a phone cell is
' the shared marker that the hide, toggle and list routines read. Clicking the send-now image
' builds a reminder text and opens frmMensaje modally for that row's customer.
Imports System.IO
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Utilidades


Public Class frmCitas
    ''' <summary>
    ''' Set by Instance and reset to Nothing by the exit button, after which, or once the form is
    ''' closed, Instance builds a new form.
    ''' </summary>
    Private Shared mInstancia As frmCitas
    ''' <summary>
    ''' Format pattern that CargarGrid applies to dtFecha.Value when it builds its WHERE clause.
    ''' </summary>
    Private formatoFecha As String = "\#MM\/dd\/yyyy\#"
    Private JuegoIdiomas As Boolean = False

    Private cadenaNombreFichero As String
    ''' <summary>
    ''' Resize helper supplied by the caller; used in lanzarPrincipal and the resize handlers, and
    ''' handed on to frmMensaje.
    ''' </summary>
    Dim tam As Utilidades.Redimensionar
    Dim colorForm As Utilidades.Colorear

    Dim RevisarColores As New VariablesIniciales

    ''' <summary>
    ''' Business settings filled by recogerValores; crearMensaje uses cemailAsunto and
    ''' cTelefonoNegocio.
    ''' </summary>
    Dim seAbrioConsulta As String = ""

    ''''''''''''''''comprobar email email
    Dim cemailAsuntoE As String = ""
    Dim cemailMensajeE As String = ""
    Dim cModeloMensaje As String = ""
    Dim cModeloMensajeDes As String = ""
    Dim cModeloMensajeAsunto As String = ""
    Dim cNombreNegocio As String = ""
    Dim cTelefonoNegocio As String = ""
    Dim cemailAsunto As String = ""

    ''' <summary>
    ''' Reset to -1 on every grid click and set to the num_cita of the row whose send-now image was
    ''' clicked.
    ''' </summary>
    Dim numCitaElegida As Long = -1

    ''' <summary>
    ''' Filled by CargarValoresEnvio only when its reader returns a row; cNumPedido is prefixed to
    ''' each phone in crearListaMensajes.
    ''' </summary>
    Dim lEstado As Integer
    Dim cNumPedido As String = ""
    Dim pNumPedido As String = ""
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private cnn As OleDbConnection

    Private nombreDisco As String

   
    Private nombrefichProc As String
    Dim idioma As String
    Private idiomasForm As Utilidades.Idiomas

    ''' <summary>
    ''' Wraps cnn for the queries that return a DataTableReader.
    ''' </summary>
    Private conBD As ConexionBD

    ''' <summary>
    ''' The arguments are stored before lanzarPrincipal runs, because that method needs cnn, tam,
    ''' nombreDisco and nombrefichProc.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _tam As Utilidades.Redimensionar, ByVal _idioma As String)

        cnn = conexion
        tam = _tam
        nombreDisco = disco
        nombrefichProc = proc
        idioma = _idioma

        conBD = New ConexionBD(cnn)

        Call lanzarPrincipal()
    End Sub

    ''' <summary>
    ''' Returns the existing form, bringing it to the front, or builds one on first use or after a
    ''' close; the caller still has to show it.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _tam As Utilidades.Redimensionar, ByVal _idioma As String) As frmCitas
        Get
            If mInstancia Is Nothing OrElse mInstancia.IsDisposed Then
                mInstancia = New frmCitas(conexion, disco, proc, _tam, _idioma)
            Else
                mInstancia.Activate()
            End If

            Return mInstancia
        End Get
    End Property

   
    ''' <summary>
    ''' InitializeComponent must come first, since every later line touches controls. The colour key
    ''' is the assembly name, a backslash and the form's full type name.
    ''' </summary>
    Public Sub lanzarPrincipal()

        InitializeComponent()

        colorForm = New Utilidades.Colorear(cnn, nombreDisco, nombrefichProc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + "\" + Me.GetType().ToString)
        colorForm.ColorearFormulario(Me)

        frLeyendaColor.BackColor = Color.LightPink

        tam.ObtenerDimensiones(anchoInicial, altoInicial)
        tam.CambiarTamaño(Me, Me.Width, Me.Height, anchoInicial, altoInicial, True)

        ' The size actually reached after scaling becomes the baseline that the resize handlers
        ' measure from.
        anchoInicial = Me.Width
        altoInicial = Me.Height


        Call TraducirControles()

        ' Set after colouring so that shared code sees the colours really applied to this form.
        comun.CodigoColorLetra = colorForm.Obtenercolorletra
        comun.CodigoColorBorde = cmd_Salir.FlatAppearance.BorderColor

    End Sub

#Region "Funciones Comunes"

    ''' <summary>
    ''' Translation is skipped when idioma is "A".
    ''' </summary>
    Private Sub TraducirControles()

        If idioma <> "A" Then
            '---REALIZAMOS EL CAMBIO DE IDIOMA DEL FORMULARIO----------------------
            idiomasForm = New Utilidades.Idiomas()
            idiomasForm.TraducirFormulario(cnn, Me)
            '----------------------------------------------------------------------
        End If

    End Sub
#End Region

    Private anchoInicial As Double
    Private altoInicial As Double

#Region "Gestion del tamaños de la pantalla"
    ''' <summary>
    ''' Records the size before a drag so that ResizeEnd can scale from it.
    ''' </summary>
    Private Sub frmCitas_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        anchoInicial = Me.Width
        altoInicial = Me.Height
    End Sub
    ''' <summary>
    ''' The form is put back to its old size before CambiarTamaño is called, so the helper scales
    ''' from the baseline. For example, a drag from 1016x741 to 1200x800 restores 1016x741 and then
    ''' calls the helper with 1016, 741, 1200, 800.
    ''' </summary>
    Private Sub frmCitas_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        'Obtenemos el ancho y el alto finales  y reiniciamos los valores iniciales
        Dim anchoFinal As Double
        Dim altoFinal As Double

        anchoFinal = Me.Width
        altoFinal = Me.Height

        Me.Width = anchoInicial
        Me.Height = altoInicial

        tam.CambiarTamaño(Me, anchoInicial, altoInicial, anchoFinal, altoFinal, True)

        anchoInicial = Me.Width
        altoInicial = Me.Height
    End Sub

    ''' <summary>
    ''' Only maximising is handled here, because dragging goes through ResizeBegin and ResizeEnd;
    ''' the same restore-then-scale pattern applies.
    ''' </summary>
    Private Sub frmCitas_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            'Obtenemos el ancho y el alto finales  y reiniciamos los valores iniciales
            Dim anchoFinal As Double
            Dim altoFinal As Double

            anchoFinal = Me.Width
            altoFinal = Me.Height

            Me.Width = anchoInicial
            Me.Height = altoInicial

            tam.CambiarTamaño(Me, anchoInicial, altoInicial, anchoFinal, altoFinal, True)

            anchoInicial = Me.Width
            altoInicial = Me.Height
        End If
    End Sub
    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        tam.ReducirResolucion(Me)
    End Sub
    ''' <summary>
    ''' Moves to the next colour index and recolours. The legend is set back to LightPink so it
    ''' keeps matching the marker on phone cells.
    ''' </summary>
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        colorForm.AumentarIndicecol()
        colorForm.ColorearFormulario(Me)
        frLeyendaColor.BackColor = Color.LightPink
    End Sub
    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click
    End Sub
#End Region

    ''' <summary>
    ''' Settings are loaded before the grid.
    ''' </summary>
    Private Sub frmCitas_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarValoresIniciales()
        CargarValoresEnvio()
        CargarGrid()
    End Sub

    ''' <summary>
    ''' Both toggle buttons sit on the same spot, and only one is visible at a time.
    ''' </summary>
    Sub CargarValoresIniciales()
        cmdMostrarTodos.Location = cmdSoloValidos.Location
    End Sub


    ''' <summary>
    ''' Only the first row of datosnegocio is read; null columns become empty strings.
    ''' </summary>
    Sub recogerValores()
        Dim DrLeer As DataTableReader = conBD.ConsultaBD_DataTableReader("SELECT Negocio, Emailcomprobar, Mensajecomprobar, AsuntoEmail, telefono, tituloemail  from datosnegocio;")

        If DrLeer.Read Then

            cNombreNegocio = IIf(IsDBNull(DrLeer("Negocio")), "", DrLeer("Negocio"))

            cemailMensajeE = IIf(IsDBNull(DrLeer("Mensajecomprobar")), "", DrLeer("Mensajecomprobar"))
            '---14-12-2015-----------
            cModeloMensajeAsunto = IIf(IsDBNull(DrLeer("AsuntoEmail")), "", DrLeer("AsuntoEmail"))

            cModeloMensaje = IIf(IsDBNull(DrLeer("Emailcomprobar")), "", DrLeer("Emailcomprobar"))
            cModeloMensajeDes = IIf(IsDBNull(DrLeer("Emailcomprobar")), "", DrLeer("Emailcomprobar"))
            cTelefonoNegocio = IIf(IsDBNull(DrLeer("telefono")), "", DrLeer("telefono"))

            cemailAsunto = IIf(IsDBNull(DrLeer("tituloemail")), "", DrLeer("tituloemail"))

        End If

        DrLeer.Close()

    End Sub

    Sub CargarValoresEnvio()
        Dim DrLeer As DataTableReader = conBD.ConsultaBD_DataTableReader("SELECT estadoenvio, numpedido, prefijopedido FROM parametros")

        If DrLeer.Read Then
            lEstado = IIf(IsDBNull(DrLeer("estadoenvio")), 0, DrLeer("estadoenvio"))
            cNumPedido = IIf(IsDBNull(DrLeer("numpedido")), "", DrLeer("numpedido"))
            pNumPedido = IIf(IsDBNull(DrLeer("prefijopedido")), "", DrLeer("prefijopedido"))
        End If

        recogerValores()
    End Sub

    ''' <summary>
    ''' Each call builds a new DataSet, so a reload replaces the grid's whole source and any earlier
    ''' row marks or hidden rows are lost.
    ''' </summary>
    Sub CargarGrid()

        Dim sentConsulta As String = "SELECT rfecha as fecha, hora, cliente, telefono, motivo, empleado, enviarahora, enviar, num_cita, enviado, codCliente FROM citastelefono WHERE rfecha=" & Format(dtFecha.Value, formatoFecha) & " ORDER BY rfecha, hora, cliente;"
        Dim dataAdapterConsulta As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sentConsulta, cnn)

        Dim datasetConsulta As DataSet = New DataSet

        datasetConsulta.Reset()
        dataAdapterConsulta.Fill(datasetConsulta, "consultacitas")

        gridCitas.DataSource = datasetConsulta.Tables("consultacitas")
        For Each dr As DataGridViewRow In gridCitas.Rows
            ' A DBNull motivo has ToString equal to an empty string, so it is replaced by the
            ' customer names from clientesCita.
            If dr.Cells("motivo").Value.ToString.Length = 0 Then dr.Cells("motivo").Value = clientesCita(dr.Cells("num_cita").Value)
            If dr.Cells("enviado").Value = True Then dr.Cells("enviar").Value = "Ya Enviado"
        Next
        ' ContarFilas must run after binding, because it marks rows that have no phone.
        ContarFilas()
        contarAEnviar()
    End Sub
    ''' <summary>
    ''' A row with a null or empty phone gets LightPink and "Ya Enviado", which keeps it out of
    ''' every "A Enviar" list. With 5 rows of which 2 have no phone, txtValidos shows 3 and txtTotal
    ''' shows 5.
    ''' </summary>
    Sub ContarFilas()
        ' Poco eficiente voy a poner un contador que vaya sumando uno a uno

        Dim cont As Integer = 0

        Dim sinTfno As Boolean

        For Each dr As DataGridViewRow In gridCitas.Rows
            sinTfno = False
            ' Or evaluates both sides, which still works for DBNull because its ToString returns
            ' an empty string.
            If IsDBNull(dr.Cells("telefono").Value) Or dr.Cells("telefono").Value.ToString.Length = 0 Then
                sinTfno = True
            End If

            If sinTfno Then
                dr.Cells("enviar").Value = "Ya Enviado"
                dr.Cells("telefono").Style.BackColor = Color.LightPink
            Else
                cont = cont + 1
            End If

        Next

        txtValidos.Text = cont
        txtTotal.Text = gridCitas.Rows.Count
    End Sub

    ''' <summary>
    ''' Gathers the names of the customers joined to the given appointment into one comma-joined
    ''' string; it returns an empty string when there are none.
    ''' </summary>
    Private Function clientesCita(ByVal codcita As Long)

        Dim drClientes As DataTableReader = conBD.ConsultaBD_DataTableReader("SELECT cliente FROM clientes INNER JOIN citastelefono ON clientes.codCliente=citastelefono.codCliente WHERE citastelefono.num_cita=" & codcita)
        Dim motivo As String = ""

        While drClientes.Read
            motivo = motivo & drClientes("cliente") & ","
        End While

        If motivo.Length > 0 Then motivo = Mid(motivo, 1, motivo.Length - 1)

        Return motivo

    End Function

    Private Sub gridRecordatorio_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clearing the shared instance makes the next Instance call build a fresh form.
    ''' </summary>
    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Salir.Click
        mInstancia = Nothing
        Me.Close()
    End Sub

    Private Sub cmdProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If System.IO.File.Exists(Application.StartupPath + "\" + LCase(Replace(lblTitulo.Text, "Servicios", ""))) = True Then System.Diagnostics.Process.Start(Application.StartupPath + "\" + LCase(Replace(lblTitulo.Text, "Servicios", "")))
    End Sub

    ''' <summary>
    ''' Header clicks (row -1) are ignored, and the enviar column case does nothing.
    ''' </summary>
    Private Sub gridCitas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridCitas.CellClick
        ' Comprobaciones generales--------------------------------------
        numCitaElegida = -1
        If e.RowIndex > -1 Then
            Select Case e.ColumnIndex
                Case gridCitas.Columns("enviar").Index
                Case gridCitas.Columns("enviarahora").Index

                    Dim rw As DataGridViewRow = gridCitas.Rows(e.RowIndex)

                    ' Holds the motivo cell, which CargarGrid may have filled with customer names.
                    Dim motivo As String = rw.Cells("motivo").Value

                    Dim msj As String = crearMensaje(rw.Cells("cliente").Value, rw.Cells("fecha").Value, rw.Cells("hora").Value, motivo)
                    numCitaElegida = gridCitas.Rows(e.RowIndex).Cells("num_cita").Value


                    EnviarMensaje(rw.Cells("codCliente").Value, msj)

            End Select
        End If
    End Sub

    ''' <summary>
    ''' CInt throws OverflowException for a code beyond the Integer range. ShowDialog blocks this
    ''' form until the message dialog closes.
    ''' </summary>
    Sub EnviarMensaje(ByVal cod As Long, ByVal msj As String)
        Dim FormEnviarMensajes As New frmMensaje(cnn, nombreDisco, nombrefichProc, tam, idioma, CInt(cod), msj)

        FormEnviarMensajes.ShowDialog()
    End Sub


    Sub contarAEnviar()

        Dim contarAenviar As Long = 0

        For Each row As DataGridViewRow In gridCitas.Rows
            If row.Cells("enviar").Value = "A Enviar" Then contarAenviar = contarAenviar + 1
        Next

    End Sub
    ''' <summary>
    ''' Switches "enviar" between "A Enviar" and "Ya Enviado", but only for rows with a phone that
    ''' are not yet marked as sent.
    ''' </summary>
    Sub enviarHora(row As DataGridViewRow)

        If row.Cells("telefono").Style.BackColor <> Color.LightPink And row.Cells("enviado").Value = False Then
            If row.Cells("enviar").Value = "A Enviar" Then
                row.Cells("enviar").Value = "Ya Enviado"
            Else
                row.Cells("enviar").Value = "A Enviar"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds 1 per tick up to 100 and then stops. Starting from 0 at a 50 ms interval, that takes
    ''' about 100 ticks, roughly 5 seconds. The label text changes once the value passes 80.
    ''' </summary>
    Private Sub tmrProgreso_Tick(sender As Object, e As EventArgs) Handles tmrProgreso.Tick
        If ProgressBar1.Value < 100 Then
            If ProgressBar1.Value > 80 Then lblMensajeEnvio.Text = ":"
            ProgressBar1.Value = ProgressBar1.Value + 1
        Else
            tmrProgreso.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Any date change reloads the grid for the new day.
    ''' </summary>
    Private Sub dtFecha_ValueChanged(sender As Object, e As EventArgs) Handles dtFecha.ValueChanged
        CargarGrid()
    End Sub
    Private Sub cmdSoloValidos_Click(sender As Object, e As EventArgs) Handles cmdSoloValidos.Click
        ' The selection and current cell are cleared first, because a bound DataGridView cannot
        ' hide the row that holds the current cell.
        gridCitas.ClearSelection()
        gridCitas.CurrentCell = Nothing
        For Each dr As DataGridViewRow In gridCitas.Rows

            If dr.Cells("telefono").Style.BackColor = Color.LightPink Then dr.Visible = False

        Next

        cmdSoloValidos.Visible = False
        cmdMostrarTodos.Visible = True
    End Sub
    ''' <summary>
    ''' Shows every row again and swaps the visible button back.
    ''' </summary>
    Private Sub cmdMostrarTodos_Click(sender As Object, e As EventArgs) Handles cmdMostrarTodos.Click
        gridCitas.ClearSelection()
        gridCitas.CurrentCell = Nothing

        For Each dr As DataGridViewRow In gridCitas.Rows

            dr.Visible = True

        Next

        cmdSoloValidos.Visible = True
        cmdMostrarTodos.Visible = False

    End Sub

    ''' <summary>
    ''' Empties the three lists, then builds one string with an entry for each row marked "A Enviar"
    ''' that has a phone. Each entry is cNumPedido followed by the phone, and entries are separated
    ''' by "þ". With a prefix P and phones 111 and 222, the result is "P111þP222".
    ''' </summary>
    Private Function crearListaMensajes(ByRef num_citas As List(Of Long), ByRef tlfos As List(Of String), ByRef codCliente As List(Of Long)) As String
        num_citas.Clear()
        tlfos.Clear()
        codCliente.Clear()

        Dim clientes As String

        clientes = ""

        For Each dr As DataGridViewRow In gridCitas.Rows
            If dr.Cells("enviar").Value = "A Enviar" And dr.Cells("telefono").Style.BackColor <> Color.LightPink Then
                clientes = clientes & cNumPedido & dr.Cells("telefono").Value & "þ"
                num_citas.Add(dr.Cells("num_cita").Value)
                tlfos.Add(dr.Cells("telefono").Value)
                codCliente.Add(dr.Cells("codcliente").Value)
            End If
        Next

        ' Removes the trailing separator; the result is an empty string when no row qualifies.
        If clientes.Length > 0 Then clientes = clientes.Substring(0, clientes.Length - 1)

        Return clientes
    End Function

    Private Sub crearListaEnviados()
        Dim fecha As DateTime
        Dim hora As DateTime
        Dim cliente As String
        For Each dr As DataGridViewRow In gridCitas.Rows
            ' Selects the same rows as crearListaMensajes: marked "A Enviar" and with a phone cell
            ' not marked pink.
            If dr.Cells("enviar").Value = "A Enviar" And dr.Cells("telefono").Style.BackColor <> Color.LightPink Then
                fecha = dr.Cells("fecha").Value
                hora = dr.Cells("hora").Value
                cliente = dr.Cells("motivo").Value
            End If

        Next
    End Sub

    ''' <summary>
    ''' Joins the name, the subject text, the date, the time and the business phone with spaces;
    ''' CStr formats the date and the time in the current culture.
    ''' </summary>
    Private Function crearMensaje(ByVal cliente As String, ByVal fecha As Date, ByVal hora As Date, ByVal motivoCita As String) As String
        Return cliente & ", " & cemailAsunto & " " & CStr(fecha) & " " & CStr(hora) & " " & cTelefonoNegocio
    End Function
End Class
