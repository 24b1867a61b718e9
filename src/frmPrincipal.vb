' Main menu form for the messaging tool. It works out which accounting database the OLE DB
' connection points to, and uses that name to pick a branding panel and decide whether the voucher
' and appointment buttons appear. The action buttons are enabled only once a lookup query returns
' a row. Other forms reach the menu through the shared Instance property, which keeps one open
' menu and is cleared in FormClosing so the next call builds a fresh one. Each button opens a
' child form and passes on the connection, disk and process strings, resizer and language flag
' that this form holds.
Imports System.Data.OleDb
Imports vb = Microsoft.VisualBasic
Imports Utilidades.Utilidades
Imports Utilidades
Imports BotonAyuda
Imports Utilidades.Globalizacion

Public Class frmPrincipal
#Region "Declaraciones"
    ''' <summary>
    ''' Connection handed to every child form and used by the query helper; it is assigned by either
    ''' constructor or by ConectarAContabilidadActiva.
    ''' </summary>
    Dim conexion As OleDbConnection
    Dim _tam As Redimensionar
    Dim _Color As Colorear
    Dim VariablesIniciales As New Utilidades.VariablesIniciales
    ''' <summary>
    ''' Language flag passed on to child forms. Only the parameterless constructor sets it, because
    ''' the parameter of CargarTraducciones shadows it, so after the other constructor it stays
    ''' Nothing.
    ''' </summary>
    Dim Idioma_Traduccion As String
    Dim Idiomas As Idiomas
    ''' <summary>
    ''' Upper-cased database name from obtenerNombreBD; PantallaInicial and ObtenerNombreComercial
    ''' branch on it.
    ''' </summary>
    Dim BD_Contable As String
    Dim Ancho As Double
    Dim Alto As Double
    ''' <summary>
    ''' Set only by the second constructor; the parameterless one reads its values into locals that
    ''' go to the resizer and colorer, leaving these fields unset.
    ''' </summary>
    Dim _Disco As String
    Dim _Proc As String
    ''' <summary>
    ''' Menu served by Instance; reset to Nothing in FormClosing.
    ''' </summary>
    Private Shared _Instancia As frmPrincipal
    ''' <summary>
    ''' Query helper; Load replaces it with one built on conexion, so CargarDatos queries whichever
    ''' connection the form holds at that point.
    ''' </summary>
    Dim ConexionBBDD As Utilidades.ConexionBD
    ''' <summary>
    ''' Becomes True when CargarDatos finds a row or the sign-up dialog returns OK, and drives the
    ''' Enabled state of the action buttons.
    ''' </summary>
    Dim EstadoBtnMostrar As Boolean = False
    ''' <summary>
    ''' Format pattern applied to the two dates built into the voucher query.
    ''' </summary>
    Dim _FormatoFecha As String = "\#MM\/dd\/yyyy\#"
#End Region
#Region "Constructores"
    ''' <summary>
    ''' Stand-alone start: reads the disk and process values from Datos.mdb, opens the main
    ''' connection through ConexionBD.AbrirConexion, and builds the resizer and colorer on it. The
    ''' database name is taken last because it reads the open connection.
    ''' </summary>
    Sub New()
        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        Dim Disco As String = ""
        Dim Proc As String = ""
        ObtenerDiscoProc(Disco, Proc)
        ConexionBBDD = Utilidades.ConexionBD.AbrirConexion()
        conexion = ConexionBBDD._conexion
        _tam = New Redimensionar(conexion, Disco, Proc)
        _Color = New Colorear(conexion, Disco, Proc, System.Reflection.Assembly.GetExecutingAssembly.GetName().Name &
                              ".exe - Formulario: " & Me.GetType.ToString)
        Me._Color.ColorearFormulario(Me)
        Me.Top = 0
        Me.Left = 0
        Idioma_Traduccion = "no"
        BD_Contable = obtenerNombreBD()
    End Sub
    ''' <summary>
    ''' Constructor used by Instance: reuses the caller's connection and resizer, scales the form to
    ''' the resizer's dimensions, and translates the controls unless the language argument is "no".
    ''' </summary>
    Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _tam As Redimensionar,
            ByVal _idioma As String)
        Me.InitializeComponent()
        Me.conexion = conexion
        Me._tam = _tam
        _Disco = disco
        _Proc = proc
        _Color = New Colorear(conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName().Name &
                              ".exe - Formulario: " & Me.GetType.ToString)
        Me._Color.ColorearFormulario(Me)
        ' Fills Ancho and Alto, which the next call uses as the target size when scaling from the
        ' current Width and Height.
        Me._tam.ObtenerDimensiones(Ancho, Alto)
        _tam.CambiarTamaño(Me, Me.Width, Me.Height, Ancho, Alto, False)
        CargarTraducciones(_idioma)
        BD_Contable = obtenerNombreBD()
    End Sub
#End Region
    ''' <summary>
    ''' Returns the open menu if there is one, bringing it to the front with Activate; otherwise
    ''' creates it. On reuse the arguments are ignored, so a caller passing another connection or
    ''' language still gets the first form's settings.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String,
                                             ByVal _tam As Redimensionar, ByVal _idioma As String) As frmPrincipal
        Get
            If _Instancia Is Nothing Then
                _Instancia = New frmPrincipal(conexion, disco, proc, _tam, _idioma)
            Else
                _Instancia.Activate()
            End If
            Return _Instancia
        End Get
    End Property
    ''' <summary>
    ''' Translation runs for any value other than "no"; the parameter hides the field of the same
    ''' name, so the field is not updated here.
    ''' </summary>
    Private Sub CargarTraducciones(ByVal Idioma_Traduccion As String)
        If Idioma_Traduccion <> "no" Then
            Idiomas = New Idiomas
            Idiomas.TraducirFormulario(conexion, Me)
        End If
    End Sub
    ''' <summary>
    ''' Opens its own connection to Datos.mdb in the startup folder and copies Discoccee and Proccee
    ''' from the first row of Datos. Both outputs stay empty if the table has no rows, and an
    ''' exception from Open or the query reaches the constructor.
    ''' </summary>
    Private Sub ObtenerDiscoProc(ByRef disco As String, ByRef proc As String)
        disco = ""
        proc = ""
        Dim Datosconexion As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & _
            "\Datos.mdb"
        Dim conexion As New OleDbConnection(Datosconexion)
        conexion.Open()
        Dim TB As New Utilidades.ConexionBD(conexion)
        Dim dr As DataTableReader = TB.ConsultaBD_DataTableReader("Select * from Datos")
        If dr.Read Then
            disco = dr("Discoccee")
            proc = dr("Proccee")
        End If
        conexion.Close()
    End Sub
    ''' <summary>
    ''' Replaces conexion with a connection to a fixed path; a failed Open is swallowed, leaving
    ''' conexion holding a closed connection.
    ''' </summary>
    Private Sub ConectarAContabilidadActiva()
        Dim Datosconexion As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\CLASE\Contabilidadprueba.mdb"
        conexion = New OleDbConnection(Datosconexion)
        Try
            conexion.Open()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Takes the data source file name and cuts it at ".mdb", so empresa01.mdb gives EMPRESA01. The
    ''' split is case-sensitive, so empresa01.MDB yields EMPRESA01.MDB. If the connection string
    ''' mentions passworddb or database in any case, the Database property is used instead. The
    ''' result is upper-cased for ObtenerNombreComercial's exact cases.
    ''' </summary>
    Function obtenerNombreBD() As String
        Dim retorno As String = ""
        retorno = Split(System.IO.Path.GetFileName(conexion.DataSource), ".mdb")(0)
        If (LCase(conexion.ConnectionString).Contains("passworddb") _
                                 Or LCase(conexion.ConnectionString).Contains("database")) Then
            retorno = conexion.Database
        End If
        Return UCase(retorno)
    End Function
    ''' <summary>
    ''' Refreshes the menu in a fixed order: CargarDatos first so EstadoBtnMostrar is current, then
    ''' the branding panel, then the button states, then the extra buttons. Load calls it, and so
    ''' does a successful sign-up.
    ''' </summary>
    Public Sub PantallaInicial()
        CargarDatos()
        ' Checks run in order, so a name containing DEMOLIBRE wins. COMERCIO01 keeps the default
        ' panel and only sets its title. Any other name moves PanelSolver onto PanelTPV's spot and
        ' shows the raw database name.
        If BD_Contable.Contains("DEMOLIBRE") Then
            PanelMelsaRex.Location = PanelTPV.Location
            PanelTPV.Visible = False
            PanelMelsaRex.Visible = True
            lblNomComercialGS.Text = ObtenerNombreComercial()
        ElseIf BD_Contable.Contains("COMERCIO01") Then
            Label1.Text = ObtenerNombreComercial()
        Else
            PanelSolver.Location = PanelTPV.Location
            PanelTPV.Visible = False
            PanelSolver.Visible = True
            lblNomComercialSolver.Text = BD_Contable
        End If
        ' Both branches set the same controls; a new action button must be added to both.
        If EstadoBtnMostrar Then
            btnEnvioPuntual.Enabled = True
            lblEnvioPuntual.Enabled = True
            btnPlantillas.Enabled = True
            lblPlantilas.Enabled = True
            btnCorreosEnviados.Enabled = True
            lblCorreosEnviados.Enabled = True
            btnEnvioPuntual.Enabled = True
            lblEnvioPuntual.Enabled = True
            cmdCadBonos.Enabled = True
            cmdCitas.Enabled = True
            cmdCumples.Enabled = True
            cmdDeudas.Enabled = True
            lblCadBonos.Enabled = True
            lblCitas.Enabled = True
            lblCumples.Enabled = True
            lblDeudas.Enabled = True
        Else
            btnEnvioPuntual.Enabled = False
            lblEnvioPuntual.Enabled = False
            btnPlantillas.Enabled = False
            lblPlantilas.Enabled = False
            btnCorreosEnviados.Enabled = False
            lblCorreosEnviados.Enabled = False
            btnEnvioPuntual.Enabled = False
            lblEnvioPuntual.Enabled = False
            cmdCadBonos.Enabled = False
            cmdCitas.Enabled = False
            cmdCumples.Enabled = False
            cmdDeudas.Enabled = False
            lblCadBonos.Enabled = False
            lblCitas.Enabled = False
            lblCumples.Enabled = False
            lblDeudas.Enabled = False
        End If
        ' These buttons are hidden in the designer and shown only for names containing CENTRO01 to
        ' CENTRO05; nothing hides them again once shown.
        If BD_Contable.ToUpper().Contains("CENTRO01") Or BD_Contable.ToUpper().Contains("CENTRO02") _
                Or BD_Contable.ToUpper().Contains("CENTRO03") Or BD_Contable.ToUpper().Contains("CENTRO04") _
                Or BD_Contable.ToUpper().Contains("CENTRO05") Then
            lblCadBonos.Visible = True
            cmdCadBonos.Visible = True
            lblCitas.Visible = True
            cmdCitas.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Sets EstadoBtnMostrar when the query returns at least one row and never clears it, so the
    ''' flag only goes from False to True.
    ''' </summary>
    Public Sub CargarDatos()
        Dim dr As DataTableReader
        Dim sql As String = "SELECT * FROM Servicios"
        dr = ConexionBBDD.ConsultaBD_DataTableReader(sql)
        If dr.Read Then EstadoBtnMostrar = True
        dr.Close()
    End Sub
    ''' <summary>
    ''' Maps known database names to display names with exact, case-sensitive matches. A name with
    ''' no case is returned unchanged, so EMPRESA27 stays EMPRESA27.
    ''' </summary>
    Friend Function ObtenerNombreComercial() As String
        Dim nombre As String = BD_Contable
        Select Case nombre
            Case "EMPRESA01"
                nombre = "Empresa Ejemplo 01"
            Case "COMERCIO01"
                nombre = "Comercio Ejemplo 01"
            Case "EMPRESA02"
                nombre = "Empresa Ejemplo 02"
            Case "EMPRESA03"
                nombre = "Empresa Ejemplo 03"
            Case "EMPRESA04"
                nombre = "Empresa Ejemplo 04"
            Case "EMPRESA05"
                nombre = "Empresa Ejemplo 05"
            Case "EMPRESA06"
                nombre = "Empresa Ejemplo 06"
            Case "EMPRESA07"
                nombre = "Empresa Ejemplo 07"
            Case "EMPRESA08"
                nombre = "Empresa Ejemplo 08"
            Case "EMPRESA09"
                nombre = "Empresa Ejemplo 09"
            Case "EMPRESA10"
                nombre = "Empresa Ejemplo 10"
            Case "EMPRESA11"
                nombre = "Empresa Ejemplo 11"
            Case "EMPRESA12"
                nombre = "Empresa Ejemplo 12"
            Case "EMPRESA13"
                nombre = "Empresa Ejemplo 13"
            Case "EMPRESA14"
                nombre = "Empresa Ejemplo 14"
            Case "EMPRESA15"
                nombre = "Empresa Ejemplo 15"
            Case "EMPRESA16"
                nombre = "Empresa Ejemplo 16"
            Case "EMPRESA17"
                nombre = "Empresa Ejemplo 17"
            Case "EMPRESA18"
                nombre = "Empresa Ejemplo 18"
            Case "EMPRESA19"
                nombre = "Empresa Ejemplo 19"
            Case "EMPRESA20"
                nombre = "Empresa Ejemplo 20"
            Case "EMPRESA21"
                nombre = "Empresa Ejemplo 21"
            Case "EMPRESA22"
                nombre = "Empresa Ejemplo 22"
            Case "EMPRESA23"
                nombre = "Empresa Ejemplo 23"
            Case "EMPRESA24"
                nombre = "Empresa Ejemplo 24"
            Case "EMPRESA25"
                nombre = "Empresa Ejemplo 25"
            Case "EMPRESA26"
                nombre = "Empresa Ejemplo 26"
        End Select
        Return nombre
    End Function
    ''' <summary>
    ''' On OK the buttons are enabled directly before redrawing, and they stay enabled even if
    ''' CargarDatos still finds no row, since it never resets the flag.
    ''' </summary>
    Private Sub bt_Alta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Alta.Click, lblAlta.Click
        Dim frm As New frmAltaServicio(conexion, _Disco, _Proc, _tam, Idioma_Traduccion)
        Dim resultado As System.Windows.Forms.DialogResult = frm.ShowDialog()
        If resultado = System.Windows.Forms.DialogResult.OK Then
            EstadoBtnMostrar = True
            PantallaInicial()
        End If
    End Sub
    Private Sub btnEnvioPuntual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnvioPuntual.Click, lblEnvioPuntual.Click
        Dim frm As New frmMensaje(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, -1, "")
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Obtained through the templates form's Instance property rather than New, and shown without
    ''' blocking the menu.
    ''' </summary>
    Private Sub btnPlantillas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPlantillas.Click, lblPlantilas.Click
        Dim frm As frmPlantillas = frmPlantillas.Instance(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, False)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Statistics open only if the date dialog returns OK, using the range it exposes; that window
    ''' does not block the menu.
    ''' </summary>
    Private Sub btnCorreosEnviados_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorreosEnviados.Click, lblCorreosEnviados.Click
        Dim frm As New frmFechas(conexion, _Disco, _Proc, _tam, Idioma_Traduccion)
        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim frmEst As New frmEstadisticas(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, frm.Desde, frm.Hasta)
            frmEst.Show()
        End If
    End Sub
    ''' <summary>
    ''' Clearing the shared reference lets Instance build a new form next time instead of returning
    ''' this closed one.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        _Instancia = Nothing
    End Sub
    Private Sub bt_salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salir.Click
        Close()
    End Sub
    ''' <summary>
    ''' ConexionBBDD is rebuilt here because the second constructor never sets it, and
    ''' PantallaInicial needs it for CargarDatos.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ConexionBBDD = New Utilidades.ConexionBD(conexion)
        PantallaInicial()
        Me.BackColor = _Color.ObtenerColor_Barras
    End Sub
    ''' <summary>
    ''' The list form is modal and reached through Instance with True as the last flag, whereas the
    ''' debt and voucher lists are built with New and False. The label text serves as both title
    ''' arguments.
    ''' </summary>
    Private Sub cmdCumples_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCumples.Click, lblCumples.Click
        Dim ds As DataSet = ObtenerClientesCumpleanos(conexion)
        Dim frm As frmListaClientesPromos = frmListaClientesPromos.Instance(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, lblCumples.Text, ds, lblCumples.Text, True)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Fills a data set from the query and shows it in a new modal list form.
    ''' </summary>
    Private Sub cmdDeudas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeudas.Click, lblDeudas.Click
        Dim ds As New DataSet
        Dim sql As String = "SELECT * FROM lista_telefonos WHERE deuda > 0 ORDER BY codigo"
        Dim da As New OleDbDataAdapter(sql, conexion)
        da.Fill(ds, "tb")
        Dim frm As New frmListaClientesPromos(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, lblDeudas.Text, ds, lblDeudas.Text, False)
        frm.ShowDialog()
    End Sub
    Private Sub cmdCadBonos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCadBonos.Click, lblCadBonos.Click
        Dim ds As New DataSet
        ' Embeds now and now plus 30 days, both formatted with _FormatoFecha; run on 1 March, the
        ' window ends on 31 March.
        Dim sql As String = "SELECT * FROM lista_telefonos WHERE caducidadbono BETWEEN " & Format(DateTime.Now, _FormatoFecha) & " AND " & Format(DateTime.Now.AddDays(30), _FormatoFecha) & " ORDER BY codigo"
        Dim da As New OleDbDataAdapter(sql, conexion)
        da.Fill(ds, "tb")
        Dim frm As New frmListaClientesPromos(conexion, _Disco, _Proc, _tam, Idioma_Traduccion, lblCadBonos.Text, ds, lblCadBonos.Text, False)
        frm.ShowDialog()
    End Sub
    Private Sub cmdCitas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCitas.Click, lblCitas.Click
        Dim frm As frmCitas = frmCitas.Instance(conexion, _Disco, _Proc, _tam, Idioma_Traduccion)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Acts only if the target file exists. It ends every running process with the given name,
    ''' waiting for each one and ignoring any that fail to stop, then pauses one second before
    ''' starting a new copy.
    ''' </summary>
    Private Sub cmdAsistenteIA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAsistenteIA.Click
        Dim ruta As String = System.IO.Path.Combine(Application.StartupPath, "AsistenteIA.exe")
        If System.IO.File.Exists(ruta) Then
            Dim nombreProceso As String = "AsistenteIA"
            Dim procesos() As Process = Process.GetProcessesByName(nombreProceso)
            Dim proceso As Process
            For Each p As Process In procesos
                Try
                    p.Kill()
                    p.WaitForExit()
                Catch ex As Exception
                End Try
            Next
            System.Threading.Thread.Sleep(1000)
            proceso = New Process
            proceso.StartInfo.FileName = ruta
            proceso.StartInfo.Arguments = ""
            proceso.Start()
        End If
    End Sub
    ''' <summary>
    ''' Clicking the logo shows the running assembly's name in lblDll, which the designer leaves
    ''' hidden.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name
        lblDll.Visible = True
    End Sub
End Class
