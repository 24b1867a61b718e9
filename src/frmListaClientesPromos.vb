' Shows a customer list from a passed DataSet in a grid, flags rows without a phone, fills every
' other row with a chosen template and opens a send dialog for one row at a time. One shared form
' instance is handed out through Instance. The constructor builds the controls and applies
' colours, scaling and translation; Load then reads message settings and binds the "tb" table. The
' LightPink back colour on a row's telefono cell is the marker that later steps read: the template
' fill, the row click, the valid-only filter and the filter builder all skip rows painted that
' colour. In birthday mode, changing the date queries again by month and day and rebinds through
' the same path.
Imports Utilidades
Imports Buscar
Imports BotonAyuda

Public Class frmListaClientesPromos

    ''' <summary>
    ''' Baseline form size the resize handlers scale from; it is refreshed after every rescale so
    ''' the next resize starts from the real current size.
    ''' </summary>
    Private anchoInicial As Double
    Private altoInicial As Double

    ''' <summary>
    ''' Source data; its "tb" table is what the grid binds to, replaced wholesale when the birthday
    ''' date changes.
    ''' </summary>
    Private _ds As DataSet
    Private _cDescAyuda As String
    Private _Tamaño As Redimensionar
    Private _Color As Colorear
    Private Inicial As New Utilidades.VariablesIniciales
    Private _idio As String
    Private _idiomas As Idiomas

    Private cDisco As String
    Private cProc As String
    Private cadena As String

    '---------------------------------------------------
    'Conexión
    Dim cn As OleDb.OleDbConnection
    ''' <summary>
    ''' Declared As Object, so calls such as LeerTabla are resolved late, at run time.
    ''' </summary>
    Dim Datos As Object

    ' Instancia única del formulario
    Private Shared c_instancia As frmListaClientesPromos

    ' propiedad que gestiona la instancia del formulario
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDb.OleDbConnection, _
        ByVal disco As String, ByVal proc As String, _
        ByVal _tam As Redimensionar, ByVal _idioma As String, _
        ByVal titulo As String, ByVal _listado As DataSet, ByVal nomAyuda As String, _
        Optional ByVal _escumple As Boolean = False) As frmListaClientesPromos
        Get
            ' A second request while the form is open returns the existing form and brings it
            ' forward; the new arguments are then ignored.
            If c_instancia Is Nothing Then
                c_instancia = New frmListaClientesPromos(conexion, disco, proc, _tam, _idioma, titulo, _listado, nomAyuda, _escumple)
            Else
                c_instancia.Activate()
            End If
            Return c_instancia
        End Get
    End Property
    'constructor
    Public Sub New(ByVal conexion As OleDb.OleDbConnection,
                   ByVal disco As String,
                   ByVal proc As String,
                   ByVal _tam As Redimensionar,
                   ByVal _idioma As String,
                   ByVal titulo As String,
                   ByVal _listado As DataSet,
                   ByVal nomAyuda As String,
                   Optional ByVal _esCumple As Boolean = False)

        ' These fields must be set before lanzarPrincipal, because colouring, scaling and
        ' translation there read cn, _Tamaño, cDisco, cProc and _idio.
        cn = conexion
        _Tamaño = _tam
        cDisco = disco
        cProc = proc
        _idio = _idioma
        Datos = New Utilidades.ConexionBD(cn)
        lanzarPrincipal()
        ' Only valid after lanzarPrincipal, since InitializeComponent is what creates lblTitulo
        ' and frCumple.
        Me.lblTitulo.Text = titulo
        _ds = _listado
        _cDescAyuda = nomAyuda
        ' Showing the birthday panel is also what lets dpCumpleaños_ValueChanged run its query.
        Me.frCumple.Visible = _esCumple

    End Sub

    '----------------------------------------------------------------------------

    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' The colouring object gets a key made of the assembly name and this class's full type
        ' name.
        _Color = New Utilidades.Colorear(cn, cDisco, cProc, My.Application.Info.AssemblyName + "." + Reflection.MethodInfo.GetCurrentMethod.DeclaringType.ToString)
        _Color.ColorearFormulario(Me)
        ' The legend swatch gets the same colour used to mark rows without a phone, so the legend
        ' matches the grid.
        Me.frLeyendaColor.BackColor = Color.LightPink

        _Tamaño.ObtenerDimensiones(anchoInicial, altoInicial)
        ' Scales the form from its designed size to the dimensions supplied by _Tamaño.
        _Tamaño.CambiarTamaño(Me, Me.Width, Me.Height, anchoInicial, altoInicial)

        ' After scaling, the real size becomes the baseline for the resize handlers.
        anchoInicial = Me.Width
        altoInicial = Me.Height
        TraducirFormulario()

        ctt.Apuntar_no_Cursor = _Color.Obtenercolorletra
        ctt.Apuntar_no_letras = Me.cmd_Salir.FlatAppearance.BorderColor
    End Sub

#Region "Control de Formularios"

    Private Sub TraducirFormulario()
        ' The comparison is exact: any other value, including an empty string, triggers
        ' translation.
        If _idio <> "Español" Then        'no cal traducir
            _idiomas = New Idiomas
            _idiomas.TraducirFormulario(cn, Me)
        End If
    End Sub

#End Region


#Region "Redimensión"
    Private Sub frmListaClientes_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Captures the size before the user drags, because ResizeEnd needs the starting size.
        anchoInicial = Me.Width
        altoInicial = Me.Height
    End Sub

    Private Sub frmListaClientes_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim width_actual, altura_Actual As Double

        width_actual = Me.Width
        altura_Actual = Me.Height
        ' The form is put back to the old size first, so that CambiarTamaño can scale from the old
        ' size to the dragged size in one pass.
        Me.Width = anchoInicial
        Me.Height = altoInicial
        _Tamaño.CambiarTamaño(Me, anchoInicial, altoInicial, width_actual, altura_Actual, True)

        anchoInicial = Me.Width
        altoInicial = Me.Height
    End Sub

    Private Sub frmListaClientes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim width_actual, altura_Actual As Double

        ' Maximizing does not raise ResizeBegin/ResizeEnd, so it is handled here using the same
        ' restore-then-scale steps.
        If Me.WindowState = FormWindowState.Maximized Then
            width_actual = Me.Width
            altura_Actual = Me.Height
            Me.Width = anchoInicial
            Me.Height = altoInicial
            _Tamaño.CambiarTamaño(Me, anchoInicial, altoInicial, width_actual, altura_Actual, True)
            anchoInicial = Me.Width
            altoInicial = Me.Height
        End If
    End Sub

    Private Sub fr_Zoom1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom1.Click
        _Tamaño.ReducirResolucion(Me)
    End Sub
    Private Sub fr_Zoom2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom2.Click
        _Color.AumentarIndicecol()
        ' LightPink is applied again after recolouring so the legend keeps matching the marker
        ' colour.
        _Color.ColorearFormulario(Me)
        Me.frLeyendaColor.BackColor = Color.LightPink
    End Sub

    Private Sub fr_Zoom3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom3.Click
    End Sub

#End Region

    Private Sub cmd_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Salir.Click
        ' Clearing the shared instance makes the next Instance call build a new form instead of
        ' activating a closed one.
        c_instancia = Nothing
        Me.Close()
    End Sub

    Private Sub frmListaClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings are read before binding so that msjMasculino is loaded before the grid can be
        ' used.
        CargarIdiomaYMensajes()
        PonerNombresEnGrid()
    End Sub
    Private Sub PonerNombresEnGrid()
        ' Rebinding creates fresh grid rows without styles, so the marking below must run again
        ' after every bind.
        Me.gridClientes.DataSource = _ds.Tables("tb")

        'Señalar las celdas que no tengan teléfono válido y contabilizar los válidos
        SeñalarFilasSinTelefonoValido()

        'Contar los mensajes que se van a enviar
        ContabilizarMensajes()

        'ordenar las columnas  
        OrdenarGrid()
    End Sub
    Public Sub OrdenarGrid()
        Dim i As Integer = 0
        ' Forces a fixed column order over any user reordering; the hidden codigo column is not
        ' placed and stays after enviar.
        gridClientes.Columns("nombre").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("apellidos").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("telefono").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("codigocliente").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("UltimaVisita").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("mensaje").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("estado").DisplayIndex = i
        i = i + 1
        gridClientes.Columns("enviar").DisplayIndex = i
        i = i + 1
    End Sub

    Dim IdiomaDefecto As Integer
    Dim msjMasculino As String = ""
    Dim msjFemenino As String = ""
    Private Sub CargarIdiomaYMensajes()
        Dim DtTablaReader As DataTableReader
        ' Only the first row of the table is read; if there is none, the fields keep 0 and empty
        ' text.
        DtTablaReader = Datos.LeerTabla("Conta Idioma")

        If DtTablaReader.Read Then
            IdiomaDefecto = IIf(IsDBNull(DtTablaReader.Item("Conta_Idioma")),
                                0,
                                DtTablaReader.Item("Conta_Idioma"))
            msjMasculino = IIf(IsDBNull(DtTablaReader.Item("mensajeMasculino")),
                                "",
                                DtTablaReader.Item("mensajeMasculino"))
            msjFemenino = IIf(IsDBNull(DtTablaReader.Item("mensajeFemenino")),
                                "",
                                DtTablaReader.Item("mensajeFemenino"))
        End If
    End Sub
    Private Sub SeñalarFilasSinTelefonoValido()
        Dim contador As Integer = 0
        Dim sinTelefono As Boolean
        For Each fila As DataGridViewRow In gridClientes.Rows
            sinTelefono = False

            ' True here means the phone is missing: a DBNull or zero-length value.
            If IsDBNull(fila.Cells("telefono").Value) Or fila.Cells("telefono").Value.ToString.Length = 0 Then
                sinTelefono = True
            Else
            End If

            If sinTelefono Then
                'Se señala la celda para modificar el texto    
                fila.Cells("enviar").Value = "No tiene tlf."
                fila.Cells("telefono").Style.BackColor = Color.LightPink
            Else
                contador = contador + 1
            End If
        Next
        txtValidos.Text = contador
        txtTotal.Text = gridClientes.Rows.Count
    End Sub

    Private Sub ContabilizarMensajes()
        Dim cont As Long = 0
        For Each fila As DataGridViewRow In gridClientes.Rows
            ' Rows just marked "No tiene tlf." never match, so only rows whose data already holds
            ' "enviar" are counted.
            If fila.Cells("enviar").Value = "enviar" Then
                cont = cont + 1
            End If
        Next
    End Sub

    Private Sub cmdSeleccionPlantilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleccionPlantilla.Click
        Dim local_Ubicacion As Point
        Dim local_Dimensiones As Size
        Dim _NuevoMSJ As String

        ' Hidden first so that a cancelled dialog leaves the message panel hidden.
        Me.frMensaje.Visible = False

        ' The dialog receives this form's current position and size.
        local_Ubicacion = New Point(Me.Left, Me.Top)
        local_Dimensiones = Me.Size
        Dim FormSeleccion As frmSeleccionPlantilla = New frmSeleccionPlantilla(cn, _
                                                         cDisco, _
                                                         cProc, _
                                                         _idio, _
                                                         _Tamaño, _
                                                         local_Ubicacion, _
                                                         local_Dimensiones)

        If FormSeleccion.ShowDialog = Windows.Forms.DialogResult.OK Then
            _NuevoMSJ = FormSeleccion.textoSeleccionado
            txtMensaje.Text = _NuevoMSJ
            Me.frMensaje.Visible = True

            'Para cada cliente que tenga el mensaje color Pink, no le ponemos el mensaje. En caso 
            'contrario si que le ponemos la plantilla seleccionada

            For Each fila As DataGridViewRow In gridClientes.Rows
                If fila.Cells("telefono").Style.BackColor = Color.LightPink Then
                    fila.Cells("mensaje").Value = "No tiene tlf."
                Else
                    fila.Cells("mensaje").Value = _NuevoMSJ
                End If
            Next

        End If

    End Sub
    Private Sub gridClientes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridClientes.CellClick
        Dim filaGrid As DataGridViewRow
        'Para evitar el caso de que no seleccionemos ninguna fila
        If (e.RowIndex > -1) And (e.ColumnIndex = gridClientes.Columns("enviar").Index) Then
            filaGrid = gridClientes.Rows.Item(e.RowIndex)
            If filaGrid.Cells("telefono").Style.BackColor = Color.LightPink Then
            Else
                ' Sends the hidden codigo value and whatever the mensaje cell holds at that
                ' moment, which is the template only after one has been applied; a null cell sends "".
                EnviarMensaje(filaGrid.Cells("codigo").Value, IIf(IsDBNull(filaGrid.Cells("mensaje").Value), "", filaGrid.Cells("mensaje").Value))
            End If
        End If
    End Sub

    Public Sub EnviarMensaje(ByVal cod As Long, ByVal msj As String)
        Dim fSendMensaje As New frmMensaje(cn,
                                           cDisco,
                                           cProc,
                                           _Tamaño,
                                           _idio,
                                           cod,
                                           msj)

        ' Modal: the grid is blocked until the send dialog closes.
        fSendMensaje.ShowDialog()
    End Sub


    Private Sub cmdSoloValidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSoloValidos.Click
        'Deseleccionamos cliente del grid
        gridClientes.ClearSelection()
        ' The current cell is cleared because a bound DataGridView refuses to hide the row that
        ' holds the current cell.
        gridClientes.CurrentCell = Nothing

        ' Mostramos solo los clientes que tengan tlf válido.
        For Each Fila As DataGridViewRow In Me.gridClientes.Rows
            If (Fila.Cells("telefono").Style.BackColor = Color.LightPink) Then
                Fila.Visible = False
            End If
        Next

        ' Puts the show-all button where this one was, so the two buttons swap in place.
        cmdMostrarTodos.Location = Me.cmdSoloValidos.Location
        cmdSoloValidos.Visible = False
        cmdMostrarTodos.Visible = True
    End Sub

    Private Sub cmdMostrarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMostrarTodos.Click
        'Deseleccionamos cliente del grid
        gridClientes.ClearSelection()
        gridClientes.CurrentCell = Nothing

        ' Mostramos todos los clientes.
        For Each Fila As DataGridViewRow In Me.gridClientes.Rows
            Fila.Visible = True
        Next
        Me.cmdSoloValidos.Visible = True
        cmdMostrarTodos.Visible = False
    End Sub

    Private Sub cmdEnviarMensajes_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Function obtenerFiltroConsultas(ByRef lcod As List(Of Long), _
                                               ByRef lmsj As List(Of String)) As String

        Dim cFiltro As String

        'Rellenar lista de Códigos
        lcod.Clear()
        lmsj.Clear()
        cFiltro = ""

        For Each fila As DataGridViewRow In gridClientes.Rows

            If fila.Cells("enviar").Value = "enviar" And fila.Cells("telefono").Style.BackColor <> Color.LightPink Then
                ' Each qualifying phone gets msjMasculino in front and a ";" after. With
                ' msjMasculino "X" and phones 600 and 700 the text is "X600;X700;", and the
                ' trailing ";" is cut off below.
                cFiltro = cFiltro + msjMasculino & fila.Cells("telefono").Value & ";"
                lcod.Add(fila.Cells("codigo").Value)
                lmsj.Add(fila.Cells("telefono").Value)
            Else
            End If
        Next
        cFiltro = cFiltro.Substring(0, cFiltro.Length - 1)

        obtenerFiltroConsultas = cFiltro

    End Function

    Private Sub tmrProgreso_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProgreso.Tick
        ' At the 50 ms interval, a bar starting at 0 reaches 100 after about 100 ticks, roughly 5
        ' seconds; then the timer stops and the label takes the bar's place.
        If ProgressBar1.Value < 100 Then
            ProgressBar1.Value = ProgressBar1.Value + 1
        Else
            ProgressBar1.Visible = False
            tmrProgreso.Enabled = False
            Me.lblMensajeEnvio.Location = ProgressBar1.Location
            lblMensajeEnvio.Visible = True
        End If
    End Sub

    Private Sub cmd_Ayuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Ayuda.Click
        ' The help file path is the startup folder plus DirAyuda, the lower-cased help name
        ' with PuntoPDF removed, and txtAyuda; it opens only if that file exists.
        If System.IO.File.Exists(Application.StartupPath & Inicial.DirAyuda & LCase(Replace(_cDescAyuda, Inicial.PuntoPDF, "")) & Inicial.txtAyuda) = True Then
            Process.Start(Application.StartupPath & Inicial.DirAyuda & LCase(Replace(_cDescAyuda, Inicial.PuntoPDF, "")) & Inicial.txtAyuda)
        End If
    End Sub

    Private Sub dpCumpleaños_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpCumpleaños.ValueChanged
        Dim cSql As String
        ' The query runs only in birthday mode, so date changes while the panel is hidden do
        ' nothing.
        If Me.frCumple.Visible Then
            Dim ds As New DataSet
            Try
                cSql = "Select * from lista_telefonos where Month(fechanacimiento) = ?" &
                        " And Day(fechanacimiento) = ?" &
                         " ORDER BY codigo"
                Dim adp As New OleDb.OleDbDataAdapter(cSql, cn)
                ' OleDb parameters are positional: month must be added before day to match the two
                ' "?" marks, and the names are ignored. The year is not filtered, so any birth
                ' year matches.
                adp.SelectCommand.Parameters.AddWithValue("@mes", Me.dpCumpleaños.Value.Month)
                adp.SelectCommand.Parameters.AddWithValue("@dia", Me.dpCumpleaños.Value.Day)
                adp.Fill(ds, "tb")
                ' _ds is replaced only after a successful Fill; on any exception the previous list
                ' and grid stay as they were and the error is shown.
                _ds = ds
                PonerNombresEnGrid()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
End Class
