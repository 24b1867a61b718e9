<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaClientesPromos
    Inherits System.Windows.Forms.Form

    'Amb el Dispose s'esborra la llista de components.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerit pel Dissenyador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: El següent procediment és necessari pel Dissenyador de Windows Forms
    'Es pot modificar amb el Dissenyador de Windows Forms.  
    'No el modifiqui amb l'editor de codis.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaClientesPromos))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.frCumple = New System.Windows.Forms.Panel()
        Me.dpCumpleaños = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdMostrarTodos = New System.Windows.Forms.Button()
        Me.cmdSoloValidos = New System.Windows.Forms.Button()
        Me.cmdSeleccionPlantilla = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.frEnvio = New System.Windows.Forms.Panel()
        Me.lblMensajeEnvio = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.frMensaje = New System.Windows.Forms.Panel()
        Me.txtMensaje = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.frFechas = New System.Windows.Forms.Panel()
        Me.txtValidos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.frLeyendaColor = New System.Windows.Forms.Panel()
        Me.gridClientes = New System.Windows.Forms.DataGridView()
        Me.nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.apellidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigocliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimaVisita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mensaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.enviar = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.tmrProgreso = New System.Windows.Forms.Timer(Me.components)
        Me.fr_cabecera.SuspendLayout()
        Me.frCumple.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        Me.frEnvio.SuspendLayout()
        Me.frMensaje.SuspendLayout()
        Me.frFechas.SuspendLayout()
        CType(Me.gridClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.frCumple)
        Me.fr_cabecera.Controls.Add(Me.cmdMostrarTodos)
        Me.fr_cabecera.Controls.Add(Me.cmdSoloValidos)
        Me.fr_cabecera.Controls.Add(Me.cmdSeleccionPlantilla)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.frFechas)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(1016, 741)
        Me.fr_cabecera.TabIndex = 4
        '
        'frCumple
        '
        Me.frCumple.Controls.Add(Me.dpCumpleaños)
        Me.frCumple.Controls.Add(Me.Label19)
        Me.frCumple.Location = New System.Drawing.Point(100, 38)
        Me.frCumple.Name = "frCumple"
        Me.frCumple.Size = New System.Drawing.Size(343, 29)
        Me.frCumple.TabIndex = 26
        Me.frCumple.Visible = False
        '
        'dpCumpleaños
        '
        Me.dpCumpleaños.CalendarFont = New System.Drawing.Font("Arial", 11.25!)
        Me.dpCumpleaños.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dpCumpleaños.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpCumpleaños.Location = New System.Drawing.Point(219, 3)
        Me.dpCumpleaños.Name = "dpCumpleaños"
        Me.dpCumpleaños.Size = New System.Drawing.Size(117, 22)
        Me.dpCumpleaños.TabIndex = 38
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(11, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(202, 14)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Mensajes a cumpleañeros del mes de"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdMostrarTodos
        '
        Me.cmdMostrarTodos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdMostrarTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMostrarTodos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMostrarTodos.Image = CType(resources.GetObject("cmdMostrarTodos.Image"), System.Drawing.Image)
        Me.cmdMostrarTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMostrarTodos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdMostrarTodos.Location = New System.Drawing.Point(614, 3)
        Me.cmdMostrarTodos.Name = "cmdMostrarTodos"
        Me.cmdMostrarTodos.Size = New System.Drawing.Size(232, 41)
        Me.cmdMostrarTodos.TabIndex = 25
        Me.cmdMostrarTodos.Text = "Nombres de todos los clientes"
        Me.cmdMostrarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMostrarTodos.UseVisualStyleBackColor = False
        Me.cmdMostrarTodos.Visible = False
        '
        'cmdSoloValidos
        '
        Me.cmdSoloValidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSoloValidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSoloValidos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSoloValidos.Image = CType(resources.GetObject("cmdSoloValidos.Image"), System.Drawing.Image)
        Me.cmdSoloValidos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSoloValidos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSoloValidos.Location = New System.Drawing.Point(546, 27)
        Me.cmdSoloValidos.Name = "cmdSoloValidos"
        Me.cmdSoloValidos.Size = New System.Drawing.Size(232, 41)
        Me.cmdSoloValidos.TabIndex = 24
        Me.cmdSoloValidos.Text = "Nombres solo con teléfono válido"
        Me.cmdSoloValidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSoloValidos.UseVisualStyleBackColor = False
        '
        'cmdSeleccionPlantilla
        '
        Me.cmdSeleccionPlantilla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSeleccionPlantilla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSeleccionPlantilla.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionPlantilla.Image = CType(resources.GetObject("cmdSeleccionPlantilla.Image"), System.Drawing.Image)
        Me.cmdSeleccionPlantilla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSeleccionPlantilla.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSeleccionPlantilla.Location = New System.Drawing.Point(777, 27)
        Me.cmdSeleccionPlantilla.Name = "cmdSeleccionPlantilla"
        Me.cmdSeleccionPlantilla.Size = New System.Drawing.Size(232, 41)
        Me.cmdSeleccionPlantilla.TabIndex = 23
        Me.cmdSeleccionPlantilla.Text = "Seleccionar Plantilla"
        Me.cmdSeleccionPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSeleccionPlantilla.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.frEnvio)
        Me.fr_botones.Controls.Add(Me.frMensaje)
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(1, 635)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1014, 106)
        Me.fr_botones.TabIndex = 22
        '
        'frEnvio
        '
        Me.frEnvio.Controls.Add(Me.lblMensajeEnvio)
        Me.frEnvio.Controls.Add(Me.Label8)
        Me.frEnvio.Controls.Add(Me.ProgressBar1)
        Me.frEnvio.Location = New System.Drawing.Point(103, 94)
        Me.frEnvio.Name = "frEnvio"
        Me.frEnvio.Size = New System.Drawing.Size(802, 81)
        Me.frEnvio.TabIndex = 11
        Me.frEnvio.Visible = False
        '
        'lblMensajeEnvio
        '
        Me.lblMensajeEnvio.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajeEnvio.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMensajeEnvio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMensajeEnvio.Location = New System.Drawing.Point(252, 10)
        Me.lblMensajeEnvio.Name = "lblMensajeEnvio"
        Me.lblMensajeEnvio.Size = New System.Drawing.Size(414, 23)
        Me.lblMensajeEnvio.TabIndex = 6
        Me.lblMensajeEnvio.Text = "Envío de mensajes"
        Me.lblMensajeEnvio.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMensajeEnvio.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(22, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(208, 23)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Envío de mensajes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(26, 39)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(752, 25)
        Me.ProgressBar1.TabIndex = 0
        '
        'frMensaje
        '
        Me.frMensaje.Controls.Add(Me.txtMensaje)
        Me.frMensaje.Controls.Add(Me.Label5)
        Me.frMensaje.Location = New System.Drawing.Point(106, 10)
        Me.frMensaje.Name = "frMensaje"
        Me.frMensaje.Size = New System.Drawing.Size(369, 81)
        Me.frMensaje.TabIndex = 3
        Me.frMensaje.Visible = False
        '
        'txtMensaje
        '
        Me.txtMensaje.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMensaje.Location = New System.Drawing.Point(3, 21)
        Me.txtMensaje.Multiline = True
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.ReadOnly = True
        Me.txtMensaje.Size = New System.Drawing.Size(363, 57)
        Me.txtMensaje.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Mensaje que se enviará a los clientes"
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Ayuda.Image = CType(resources.GetObject("cmd_Ayuda.Image"), System.Drawing.Image)
        Me.cmd_Ayuda.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Ayuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Ayuda.Location = New System.Drawing.Point(11, 10)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(89, 81)
        Me.cmd_Ayuda.TabIndex = 1
        Me.cmd_Ayuda.Text = "Ayuda F1"
        Me.cmd_Ayuda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        Me.cmd_Ayuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(914, 10)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(89, 81)
        Me.cmd_Salir.TabIndex = 0
        Me.cmd_Salir.Text = "Salir  ESC"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'frFechas
        '
        Me.frFechas.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.frFechas.Controls.Add(Me.txtValidos)
        Me.frFechas.Controls.Add(Me.Label4)
        Me.frFechas.Controls.Add(Me.txtTotal)
        Me.frFechas.Controls.Add(Me.Label3)
        Me.frFechas.Controls.Add(Me.Label1)
        Me.frFechas.Controls.Add(Me.frLeyendaColor)
        Me.frFechas.Controls.Add(Me.gridClientes)
        Me.frFechas.Controls.Add(Me.fr_SeparacionH1)
        Me.frFechas.Location = New System.Drawing.Point(0, 68)
        Me.frFechas.Name = "frFechas"
        Me.frFechas.Size = New System.Drawing.Size(1017, 565)
        Me.frFechas.TabIndex = 21
        '
        'txtValidos
        '
        Me.txtValidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtValidos.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidos.Location = New System.Drawing.Point(752, 528)
        Me.txtValidos.Name = "txtValidos"
        Me.txtValidos.ReadOnly = True
        Me.txtValidos.Size = New System.Drawing.Size(73, 24)
        Me.txtValidos.TabIndex = 19
        Me.txtValidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(692, 534)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Válidos"
        '
        'txtTotal
        '
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(614, 528)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(73, 24)
        Me.txtTotal.TabIndex = 17
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(510, 534)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Clientes Total"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 534)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(204, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Clientes con teléfono inválido o vacío:"
        '
        'frLeyendaColor
        '
        Me.frLeyendaColor.Location = New System.Drawing.Point(16, 529)
        Me.frLeyendaColor.Name = "frLeyendaColor"
        Me.frLeyendaColor.Size = New System.Drawing.Size(47, 27)
        Me.frLeyendaColor.TabIndex = 12
        '
        'gridClientes
        '
        Me.gridClientes.AllowUserToAddRows = False
        Me.gridClientes.AllowUserToDeleteRows = False
        Me.gridClientes.AllowUserToOrderColumns = True
        Me.gridClientes.AllowUserToResizeColumns = False
        Me.gridClientes.AllowUserToResizeRows = False
        Me.gridClientes.BackgroundColor = System.Drawing.Color.White
        Me.gridClientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gridClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nombre, Me.apellidos, Me.telefono, Me.codigocliente, Me.UltimaVisita, Me.mensaje, Me.estado, Me.enviar, Me.codigo})
        Me.gridClientes.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridClientes.Location = New System.Drawing.Point(16, 16)
        Me.gridClientes.Name = "gridClientes"
        Me.gridClientes.RowHeadersVisible = False
        Me.gridClientes.Size = New System.Drawing.Size(993, 503)
        Me.gridClientes.TabIndex = 11
        '
        'nombre
        '
        Me.nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nombre.DataPropertyName = "nombre"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.nombre.DefaultCellStyle = DataGridViewCellStyle4
        Me.nombre.FillWeight = 20.0!
        Me.nombre.HeaderText = "Nombre"
        Me.nombre.Name = "nombre"
        Me.nombre.ReadOnly = True
        '
        'apellidos
        '
        Me.apellidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.apellidos.DataPropertyName = "apellidos"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.apellidos.DefaultCellStyle = DataGridViewCellStyle1
        Me.apellidos.FillWeight = 20.0!
        Me.apellidos.HeaderText = "Apellidos"
        Me.apellidos.Name = "apellidos"
        Me.apellidos.ReadOnly = True
        '
        'telefono
        '
        Me.telefono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.telefono.DataPropertyName = "telefono"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Format = "dd/MM/yyyy HH:mm"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.telefono.DefaultCellStyle = DataGridViewCellStyle2
        Me.telefono.FillWeight = 20.0!
        Me.telefono.HeaderText = "Últ. Visita"
        Me.telefono.Name = "telefono"
        Me.telefono.ReadOnly = True
        '
        'codigocliente
        '
        Me.codigocliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.codigocliente.DataPropertyName = "codigocliente"
        Me.codigocliente.FillWeight = 20.0!
        Me.codigocliente.HeaderText = "Teléfono"
        Me.codigocliente.Name = "codigocliente"
        '
        'UltimaVisita
        '
        Me.UltimaVisita.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.UltimaVisita.DataPropertyName = "UltimaVisita"
        Me.UltimaVisita.FillWeight = 20.0!
        Me.UltimaVisita.HeaderText = "Imp. Factura"
        Me.UltimaVisita.Name = "UltimaVisita"
        '
        'mensaje
        '
        Me.mensaje.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.mensaje.DataPropertyName = "mensaje"
        Me.mensaje.FillWeight = 80.0!
        Me.mensaje.HeaderText = "Mensaje"
        Me.mensaje.Name = "mensaje"
        Me.mensaje.ReadOnly = True
        '
        'estado
        '
        Me.estado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.estado.DataPropertyName = "estado"
        Me.estado.FillWeight = 20.0!
        Me.estado.HeaderText = "Estado"
        Me.estado.Name = "estado"
        Me.estado.ReadOnly = True
        '
        'enviar
        '
        Me.enviar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.enviar.DataPropertyName = "enviar"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.enviar.DefaultCellStyle = DataGridViewCellStyle3
        Me.enviar.FillWeight = 10.0!
        Me.enviar.HeaderText = "Enviar"
        Me.enviar.Name = "enviar"
        Me.enviar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'codigo
        '
        Me.codigo.DataPropertyName = "codigo"
        Me.codigo.HeaderText = "codigo"
        Me.codigo.Name = "codigo"
        Me.codigo.ReadOnly = True
        Me.codigo.Visible = False
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(0, 0)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(1016, 1)
        Me.fr_SeparacionH1.TabIndex = 1
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        Me.Frame4.Location = New System.Drawing.Point(909, 3)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(69, 17)
        Me.Frame4.TabIndex = 19
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbIdiomas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbIdiomas.FormattingEnabled = True
        Me.lbIdiomas.ItemHeight = 16
        Me.lbIdiomas.Items.AddRange(New Object() {"Español", "Catala", "Valencià", "English", "Deutsch", "Français", "Italiano"})
        Me.lbIdiomas.Location = New System.Drawing.Point(0, 24)
        Me.lbIdiomas.Name = "lbIdiomas"
        Me.lbIdiomas.Size = New System.Drawing.Size(91, 96)
        Me.lbIdiomas.TabIndex = 10
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        Me.fr_Zoom4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom4.Location = New System.Drawing.Point(52, 0)
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.Size = New System.Drawing.Size(16, 16)
        Me.fr_Zoom4.TabIndex = 9
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        Me.fr_Zoom4.Visible = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        Me.fr_Zoom3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom3.Location = New System.Drawing.Point(35, 0)
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.Size = New System.Drawing.Size(16, 16)
        Me.fr_Zoom3.TabIndex = 8
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        Me.fr_Zoom3.Visible = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.fr_Zoom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom2.Location = New System.Drawing.Point(17, 0)
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.Size = New System.Drawing.Size(16, 16)
        Me.fr_Zoom2.TabIndex = 7
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        Me.fr_Zoom2.Visible = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        Me.fr_Zoom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom1.Location = New System.Drawing.Point(0, 0)
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.Size = New System.Drawing.Size(16, 16)
        Me.fr_Zoom1.TabIndex = 6
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        Me.fr_Zoom1.Visible = False
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagenTitulo.Location = New System.Drawing.Point(7, 3)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(87, 61)
        Me.ImagenTitulo.TabIndex = 13
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(986, 3)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(23, 18)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 10
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(100, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(440, 26)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "Lista de Clientes"
        '
        'tmrProgreso
        '
        Me.tmrProgreso.Interval = 50
        '
        'frmListaClientesPromos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmListaClientesPromos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lista de Clientes"
        Me.fr_cabecera.ResumeLayout(False)
        Me.frCumple.ResumeLayout(False)
        Me.fr_botones.ResumeLayout(False)
        Me.frEnvio.ResumeLayout(False)
        Me.frEnvio.PerformLayout()
        Me.frMensaje.ResumeLayout(False)
        Me.frMensaje.PerformLayout()
        Me.frFechas.ResumeLayout(False)
        Me.frFechas.PerformLayout()
        CType(Me.gridClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents frFechas As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents gridClientes As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSoloValidos As System.Windows.Forms.Button
    Friend WithEvents cmdSeleccionPlantilla As System.Windows.Forms.Button
    Friend WithEvents cmdMostrarTodos As System.Windows.Forms.Button
    Friend WithEvents frLeyendaColor As System.Windows.Forms.Panel
    Friend WithEvents txtValidos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents frMensaje As System.Windows.Forms.Panel
    Friend WithEvents txtMensaje As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents frEnvio As System.Windows.Forms.Panel
    Friend WithEvents lblMensajeEnvio As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tmrProgreso As System.Windows.Forms.Timer
    Friend WithEvents nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents apellidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigocliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UltimaVisita As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mensaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents enviar As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frCumple As System.Windows.Forms.Panel
    Friend WithEvents dpCumpleaños As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
