Imports System.Windows.Forms
Imports BotonAyuda

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.Separacion_PanelSuperior = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lb_tituloprograma = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblPlantilas = New System.Windows.Forms.Button()
        Me.lblEnvioPuntual = New System.Windows.Forms.Button()
        Me.lblAlta = New System.Windows.Forms.Button()
        Me.btnCorreosEnviados = New System.Windows.Forms.Button()
        Me.btnEnvioPuntual = New System.Windows.Forms.Button()
        Me.btnPlantillas = New System.Windows.Forms.Button()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.lblCorreosEnviados = New System.Windows.Forms.Button()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.lblCadBonos = New System.Windows.Forms.Button()
        Me.lblCumples = New System.Windows.Forms.Button()
        Me.lblCitas = New System.Windows.Forms.Button()
        Me.lblDeudas = New System.Windows.Forms.Button()
        Me.cmdCadBonos = New System.Windows.Forms.Button()
        Me.cmdDeudas = New System.Windows.Forms.Button()
        Me.cmdCumples = New System.Windows.Forms.Button()
        Me.cmdCitas = New System.Windows.Forms.Button()
        Me.fr_SeparacionPaneles = New System.Windows.Forms.Panel()
        Me.PanelSolver = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblNomComercialSolver = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelMelsaRex = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblNomComercialGS = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PanelTPV = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bt_Alta = New System.Windows.Forms.Button()
        Me.SeparacionPanelInferior = New System.Windows.Forms.Panel()
        Me.cmdAsistenteIA = New System.Windows.Forms.Button()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.lblDll = New System.Windows.Forms.Label()
        Me.Separacion_PanelSuperior.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFondo.SuspendLayout()
        Me.fr_SeparacionPaneles.SuspendLayout()
        Me.PanelSolver.SuspendLayout()
        Me.PanelMelsaRex.SuspendLayout()
        Me.PanelTPV.SuspendLayout()
        Me.SeparacionPanelInferior.SuspendLayout()
        Me.SuspendLayout()
        '
        'Separacion_PanelSuperior
        '
        Me.Separacion_PanelSuperior.BackColor = System.Drawing.Color.Transparent
        Me.Separacion_PanelSuperior.Controls.Add(Me.PictureBox2)
        Me.Separacion_PanelSuperior.Controls.Add(Me.lb_tituloprograma)
        Me.Separacion_PanelSuperior.Controls.Add(Me.Bandera)
        Me.Separacion_PanelSuperior.Location = New System.Drawing.Point(1, 1)
        Me.Separacion_PanelSuperior.Name = "Separacion_PanelSuperior"
        Me.Separacion_PanelSuperior.Size = New System.Drawing.Size(1024, 90)
        Me.Separacion_PanelSuperior.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(25, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 95
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = ""
        '
        'lb_tituloprograma
        '
        Me.lb_tituloprograma.AutoSize = True
        Me.lb_tituloprograma.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_tituloprograma.Location = New System.Drawing.Point(97, 30)
        Me.lb_tituloprograma.Name = "lb_tituloprograma"
        Me.lb_tituloprograma.Size = New System.Drawing.Size(266, 29)
        Me.lb_tituloprograma.TabIndex = 24
        Me.lb_tituloprograma.Text = ""
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(982, 2)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(23, 18)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 20
        Me.Bandera.TabStop = False
        '
        'lblPlantilas
        '
        Me.lblPlantilas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPlantilas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPlantilas.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlantilas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlantilas.Location = New System.Drawing.Point(744, 143)
        Me.lblPlantilas.Name = "lblPlantilas"
        Me.lblPlantilas.Size = New System.Drawing.Size(225, 50)
        Me.lblPlantilas.TabIndex = 257
        Me.lblPlantilas.Text = ""
        Me.lblPlantilas.UseVisualStyleBackColor = True
        '
        'lblEnvioPuntual
        '
        Me.lblEnvioPuntual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEnvioPuntual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblEnvioPuntual.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvioPuntual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEnvioPuntual.Location = New System.Drawing.Point(99, 209)
        Me.lblEnvioPuntual.Name = "lblEnvioPuntual"
        Me.lblEnvioPuntual.Size = New System.Drawing.Size(225, 50)
        Me.lblEnvioPuntual.TabIndex = 254
        Me.lblEnvioPuntual.Text = ""
        Me.lblEnvioPuntual.UseVisualStyleBackColor = True
        '
        'lblAlta
        '
        Me.lblAlta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAlta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlta.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlta.Location = New System.Drawing.Point(99, 143)
        Me.lblAlta.Name = "lblAlta"
        Me.lblAlta.Size = New System.Drawing.Size(225, 50)
        Me.lblAlta.TabIndex = 253
        Me.lblAlta.Text = ""
        Me.lblAlta.UseVisualStyleBackColor = True
        '
        'btnCorreosEnviados
        '
        Me.btnCorreosEnviados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCorreosEnviados.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCorreosEnviados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCorreosEnviados.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnCorreosEnviados.Image = CType(resources.GetObject("btnCorreosEnviados.Image"), System.Drawing.Image)
        Me.btnCorreosEnviados.Location = New System.Drawing.Point(678, 209)
        Me.btnCorreosEnviados.Name = "btnCorreosEnviados"
        Me.btnCorreosEnviados.Size = New System.Drawing.Size(67, 50)
        Me.btnCorreosEnviados.TabIndex = 243
        Me.btnCorreosEnviados.UseVisualStyleBackColor = True
        '
        'btnEnvioPuntual
        '
        Me.btnEnvioPuntual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnvioPuntual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnvioPuntual.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnEnvioPuntual.Image = CType(resources.GetObject("btnEnvioPuntual.Image"), System.Drawing.Image)
        Me.btnEnvioPuntual.Location = New System.Drawing.Point(33, 209)
        Me.btnEnvioPuntual.Name = "btnEnvioPuntual"
        Me.btnEnvioPuntual.Size = New System.Drawing.Size(67, 50)
        Me.btnEnvioPuntual.TabIndex = 44
        Me.btnEnvioPuntual.UseVisualStyleBackColor = True
        '
        'btnPlantillas
        '
        Me.btnPlantillas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlantillas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlantillas.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnPlantillas.Image = CType(resources.GetObject("btnPlantillas.Image"), System.Drawing.Image)
        Me.btnPlantillas.Location = New System.Drawing.Point(678, 143)
        Me.btnPlantillas.Name = "btnPlantillas"
        Me.btnPlantillas.Size = New System.Drawing.Size(67, 50)
        Me.btnPlantillas.TabIndex = 40
        Me.btnPlantillas.UseVisualStyleBackColor = True
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"), System.Drawing.Image)
        Me.bt_salir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.Location = New System.Drawing.Point(99, 4)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(750, 60)
        Me.bt_salir.TabIndex = 4
        Me.bt_salir.Text = ""
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        '
        'lblCorreosEnviados
        '
        Me.lblCorreosEnviados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCorreosEnviados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCorreosEnviados.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorreosEnviados.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorreosEnviados.Location = New System.Drawing.Point(744, 209)
        Me.lblCorreosEnviados.Name = "lblCorreosEnviados"
        Me.lblCorreosEnviados.Size = New System.Drawing.Size(225, 50)
        Me.lblCorreosEnviados.TabIndex = 255
        Me.lblCorreosEnviados.Text = ""
        Me.lblCorreosEnviados.UseVisualStyleBackColor = True
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelFondo.Controls.Add(Me.lblCadBonos)
        Me.PanelFondo.Controls.Add(Me.lblCumples)
        Me.PanelFondo.Controls.Add(Me.lblCitas)
        Me.PanelFondo.Controls.Add(Me.lblDeudas)
        Me.PanelFondo.Controls.Add(Me.cmdCadBonos)
        Me.PanelFondo.Controls.Add(Me.cmdDeudas)
        Me.PanelFondo.Controls.Add(Me.cmdCumples)
        Me.PanelFondo.Controls.Add(Me.cmdCitas)
        Me.PanelFondo.Controls.Add(Me.fr_SeparacionPaneles)
        Me.PanelFondo.Controls.Add(Me.lblPlantilas)
        Me.PanelFondo.Controls.Add(Me.lblCorreosEnviados)
        Me.PanelFondo.Controls.Add(Me.lblEnvioPuntual)
        Me.PanelFondo.Controls.Add(Me.lblAlta)
        Me.PanelFondo.Controls.Add(Me.btnCorreosEnviados)
        Me.PanelFondo.Controls.Add(Me.btnEnvioPuntual)
        Me.PanelFondo.Controls.Add(Me.btnPlantillas)
        Me.PanelFondo.Controls.Add(Me.bt_Alta)
        Me.PanelFondo.Location = New System.Drawing.Point(1, 92)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 557)
        Me.PanelFondo.TabIndex = 5
        '
        'lblCadBonos
        '
        Me.lblCadBonos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCadBonos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCadBonos.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCadBonos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCadBonos.Location = New System.Drawing.Point(99, 341)
        Me.lblCadBonos.Name = "lblCadBonos"
        Me.lblCadBonos.Size = New System.Drawing.Size(225, 50)
        Me.lblCadBonos.TabIndex = 277
        Me.lblCadBonos.Text = ""
        Me.lblCadBonos.UseVisualStyleBackColor = True
        Me.lblCadBonos.Visible = False
        '
        'lblCumples
        '
        Me.lblCumples.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCumples.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCumples.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCumples.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCumples.Location = New System.Drawing.Point(744, 276)
        Me.lblCumples.Name = "lblCumples"
        Me.lblCumples.Size = New System.Drawing.Size(225, 50)
        Me.lblCumples.TabIndex = 276
        Me.lblCumples.Text = ""
        Me.lblCumples.UseVisualStyleBackColor = True
        '
        'lblCitas
        '
        Me.lblCitas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCitas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCitas.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCitas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCitas.Location = New System.Drawing.Point(744, 341)
        Me.lblCitas.Name = "lblCitas"
        Me.lblCitas.Size = New System.Drawing.Size(225, 50)
        Me.lblCitas.TabIndex = 275
        Me.lblCitas.Text = ""
        Me.lblCitas.UseVisualStyleBackColor = True
        Me.lblCitas.Visible = False
        '
        'lblDeudas
        '
        Me.lblDeudas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDeudas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDeudas.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeudas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDeudas.Location = New System.Drawing.Point(99, 276)
        Me.lblDeudas.Name = "lblDeudas"
        Me.lblDeudas.Size = New System.Drawing.Size(225, 50)
        Me.lblDeudas.TabIndex = 274
        Me.lblDeudas.Text = ""
        Me.lblDeudas.UseVisualStyleBackColor = True
        '
        'cmdCadBonos
        '
        Me.cmdCadBonos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdCadBonos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCadBonos.Font = New System.Drawing.Font("", 9.0!)
        Me.cmdCadBonos.Image = CType(resources.GetObject("cmdCadBonos.Image"), System.Drawing.Image)
        Me.cmdCadBonos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCadBonos.Location = New System.Drawing.Point(33, 341)
        Me.cmdCadBonos.Name = "cmdCadBonos"
        Me.cmdCadBonos.Size = New System.Drawing.Size(67, 50)
        Me.cmdCadBonos.TabIndex = 273
        Me.cmdCadBonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCadBonos.UseVisualStyleBackColor = False
        Me.cmdCadBonos.Visible = False
        '
        'cmdDeudas
        '
        Me.cmdDeudas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDeudas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDeudas.Font = New System.Drawing.Font("", 9.0!)
        Me.cmdDeudas.Image = CType(resources.GetObject("cmdDeudas.Image"), System.Drawing.Image)
        Me.cmdDeudas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdDeudas.Location = New System.Drawing.Point(33, 276)
        Me.cmdDeudas.Name = "cmdDeudas"
        Me.cmdDeudas.Size = New System.Drawing.Size(67, 50)
        Me.cmdDeudas.TabIndex = 272
        Me.cmdDeudas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeudas.UseVisualStyleBackColor = False
        '
        'cmdCumples
        '
        Me.cmdCumples.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdCumples.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCumples.Font = New System.Drawing.Font("", 9.0!)
        Me.cmdCumples.Image = CType(resources.GetObject("cmdCumples.Image"), System.Drawing.Image)
        Me.cmdCumples.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCumples.Location = New System.Drawing.Point(678, 276)
        Me.cmdCumples.Name = "cmdCumples"
        Me.cmdCumples.Size = New System.Drawing.Size(67, 50)
        Me.cmdCumples.TabIndex = 271
        Me.cmdCumples.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCumples.UseVisualStyleBackColor = False
        '
        'cmdCitas
        '
        Me.cmdCitas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdCitas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCitas.Font = New System.Drawing.Font("", 9.0!)
        Me.cmdCitas.Image = CType(resources.GetObject("cmdCitas.Image"), System.Drawing.Image)
        Me.cmdCitas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCitas.Location = New System.Drawing.Point(678, 341)
        Me.cmdCitas.Name = "cmdCitas"
        Me.cmdCitas.Size = New System.Drawing.Size(67, 50)
        Me.cmdCitas.TabIndex = 270
        Me.cmdCitas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCitas.UseVisualStyleBackColor = False
        Me.cmdCitas.Visible = False
        '
        'fr_SeparacionPaneles
        '
        Me.fr_SeparacionPaneles.Controls.Add(Me.PanelSolver)
        Me.fr_SeparacionPaneles.Controls.Add(Me.PanelMelsaRex)
        Me.fr_SeparacionPaneles.Controls.Add(Me.PanelTPV)
        Me.fr_SeparacionPaneles.Location = New System.Drawing.Point(352, 80)
        Me.fr_SeparacionPaneles.Name = "fr_SeparacionPaneles"
        Me.fr_SeparacionPaneles.Size = New System.Drawing.Size(308, 243)
        Me.fr_SeparacionPaneles.TabIndex = 269
        '
        'PanelSolver
        '
        Me.PanelSolver.BackColor = System.Drawing.Color.Silver
        Me.PanelSolver.Controls.Add(Me.Label8)
        Me.PanelSolver.Controls.Add(Me.lblNomComercialSolver)
        Me.PanelSolver.Controls.Add(Me.Label11)
        Me.PanelSolver.Controls.Add(Me.Label12)
        Me.PanelSolver.Controls.Add(Me.Label13)
        Me.PanelSolver.Location = New System.Drawing.Point(255, 126)
        Me.PanelSolver.Name = "PanelSolver"
        Me.PanelSolver.Size = New System.Drawing.Size(306, 241)
        Me.PanelSolver.TabIndex = 261
        Me.PanelSolver.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(96, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = ""
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNomComercialSolver
        '
        Me.lblNomComercialSolver.BackColor = System.Drawing.Color.Transparent
        Me.lblNomComercialSolver.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomComercialSolver.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomComercialSolver.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomComercialSolver.Location = New System.Drawing.Point(12, 89)
        Me.lblNomComercialSolver.Name = "lblNomComercialSolver"
        Me.lblNomComercialSolver.Size = New System.Drawing.Size(283, 58)
        Me.lblNomComercialSolver.TabIndex = 26
        Me.lblNomComercialSolver.Text = ""
        Me.lblNomComercialSolver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(59, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = ""
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(77, 178)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 16)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = ""
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(3, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(300, 69)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = ""
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMelsaRex
        '
        Me.PanelMelsaRex.BackColor = System.Drawing.Color.Silver
        Me.PanelMelsaRex.Controls.Add(Me.Label15)
        Me.PanelMelsaRex.Controls.Add(Me.lblNomComercialGS)
        Me.PanelMelsaRex.Controls.Add(Me.Label17)
        Me.PanelMelsaRex.Controls.Add(Me.Label18)
        Me.PanelMelsaRex.Controls.Add(Me.Label19)
        Me.PanelMelsaRex.Location = New System.Drawing.Point(238, -52)
        Me.PanelMelsaRex.Name = "PanelMelsaRex"
        Me.PanelMelsaRex.Size = New System.Drawing.Size(306, 241)
        Me.PanelMelsaRex.TabIndex = 250
        Me.PanelMelsaRex.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(96, 195)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 16)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = ""
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNomComercialGS
        '
        Me.lblNomComercialGS.BackColor = System.Drawing.Color.Transparent
        Me.lblNomComercialGS.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomComercialGS.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomComercialGS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomComercialGS.Location = New System.Drawing.Point(12, 89)
        Me.lblNomComercialGS.Name = "lblNomComercialGS"
        Me.lblNomComercialGS.Size = New System.Drawing.Size(283, 58)
        Me.lblNomComercialGS.TabIndex = 26
        Me.lblNomComercialGS.Text = ""
        Me.lblNomComercialGS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(59, 158)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(189, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = ""
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(77, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = ""
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(3, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(300, 69)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = ""
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTPV
        '
        Me.PanelTPV.BackColor = System.Drawing.Color.Silver
        Me.PanelTPV.Controls.Add(Me.Label3)
        Me.PanelTPV.Controls.Add(Me.Label1)
        Me.PanelTPV.Controls.Add(Me.Label6)
        Me.PanelTPV.Controls.Add(Me.Label2)
        Me.PanelTPV.Controls.Add(Me.Label4)
        Me.PanelTPV.Location = New System.Drawing.Point(1, 1)
        Me.PanelTPV.Name = "PanelTPV"
        Me.PanelTPV.Size = New System.Drawing.Size(306, 241)
        Me.PanelTPV.TabIndex = 242
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(96, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = ""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(12, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(283, 58)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = ""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(59, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(189, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(77, 190)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("", 80.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, -5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(273, 130)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = ""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_Alta
        '
        Me.bt_Alta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_Alta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.bt_Alta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_Alta.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.bt_Alta.Image = CType(resources.GetObject("bt_Alta.Image"), System.Drawing.Image)
        Me.bt_Alta.Location = New System.Drawing.Point(33, 143)
        Me.bt_Alta.Name = "bt_Alta"
        Me.bt_Alta.Size = New System.Drawing.Size(67, 50)
        Me.bt_Alta.TabIndex = 38
        Me.bt_Alta.UseVisualStyleBackColor = True
        '
        'SeparacionPanelInferior
        '
        Me.SeparacionPanelInferior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionPanelInferior.Controls.Add(Me.lblDll)
        Me.SeparacionPanelInferior.Controls.Add(Me.cmdAsistenteIA)
        Me.SeparacionPanelInferior.Controls.Add(Me.BotonAyuda1)
        Me.SeparacionPanelInferior.Controls.Add(Me.bt_salir)
        Me.SeparacionPanelInferior.Location = New System.Drawing.Point(1, 650)
        Me.SeparacionPanelInferior.Name = "SeparacionPanelInferior"
        Me.SeparacionPanelInferior.Size = New System.Drawing.Size(1024, 120)
        Me.SeparacionPanelInferior.TabIndex = 6
        '
        'cmdAsistenteIA
        '
        Me.cmdAsistenteIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdAsistenteIA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAsistenteIA.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAsistenteIA.Image = CType(resources.GetObject("cmdAsistenteIA.Image"), System.Drawing.Image)
        Me.cmdAsistenteIA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAsistenteIA.Location = New System.Drawing.Point(851, 4)
        Me.cmdAsistenteIA.Name = "cmdAsistenteIA"
        Me.cmdAsistenteIA.Size = New System.Drawing.Size(118, 60)
        Me.cmdAsistenteIA.TabIndex = 828
        Me.cmdAsistenteIA.Text = ""
        Me.cmdAsistenteIA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAsistenteIA.UseVisualStyleBackColor = False
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(7, 4)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(90, 60)
        Me.BotonAyuda1.TabIndex = 5
        Me.BotonAyuda1.WebAyuda = ""
        '
        'lblDll
        '
        Me.lblDll.AutoSize = True
        Me.lblDll.Font = New System.Drawing.Font("", 9.0!)
        Me.lblDll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDll.Location = New System.Drawing.Point(5, 62)
        Me.lblDll.Name = "lblDll"
        Me.lblDll.Size = New System.Drawing.Size(36, 14)
        Me.lblDll.TabIndex = 829
        Me.lblDll.Text = "lblDll"
        Me.lblDll.Visible = False
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.Separacion_PanelSuperior)
        Me.Controls.Add(Me.PanelFondo)
        Me.Controls.Add(Me.SeparacionPanelInferior)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = ""
        Me.Separacion_PanelSuperior.ResumeLayout(False)
        Me.Separacion_PanelSuperior.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFondo.ResumeLayout(False)
        Me.fr_SeparacionPaneles.ResumeLayout(False)
        Me.PanelSolver.ResumeLayout(False)
        Me.PanelMelsaRex.ResumeLayout(False)
        Me.PanelTPV.ResumeLayout(False)
        Me.SeparacionPanelInferior.ResumeLayout(False)
        Me.SeparacionPanelInferior.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Separacion_PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_tituloprograma As System.Windows.Forms.Label
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents lblPlantilas As Button
    Friend WithEvents lblEnvioPuntual As Button
    Friend WithEvents lblAlta As Button
    Friend WithEvents btnCorreosEnviados As System.Windows.Forms.Button
    Friend WithEvents btnEnvioPuntual As System.Windows.Forms.Button
    Friend WithEvents btnPlantillas As System.Windows.Forms.Button
    Friend WithEvents bt_salir As Button
    Friend WithEvents lblCorreosEnviados As Button
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents bt_Alta As System.Windows.Forms.Button
    Friend WithEvents SeparacionPanelInferior As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionPaneles As System.Windows.Forms.Panel
    Friend WithEvents PanelSolver As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblNomComercialSolver As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PanelMelsaRex As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblNomComercialGS As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PanelTPV As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents cmdCadBonos As Button
    Friend WithEvents cmdDeudas As Button
    Friend WithEvents cmdCumples As Button
    Friend WithEvents cmdCitas As Button
    Friend WithEvents lblCadBonos As Button
    Friend WithEvents lblCumples As Button
    Friend WithEvents lblCitas As Button
    Friend WithEvents lblDeudas As Button
    Friend WithEvents cmdAsistenteIA As Button
    Friend WithEvents lblDll As System.Windows.Forms.Label
End Class
