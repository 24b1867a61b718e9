' Shows saved templates in a grid and returns one template's text to the caller through
' textoSeleccionado and DialogResult. The constructor stores the connection and settings, then
' lanzarPrincipal builds, colours, scales and places the form. The grid is filled on Load.
' Hovering a row previews its text in txtVisor, and clicking a row closes with OK. The editor
' button passes on the text chosen in frmPlantillas, and Salir closes with Cancel.
Imports System.Data.OleDb
Imports Utilidades

Public Class frmSeleccionPlantilla
    Dim alto, ancho As Double

    Private conexion As OleDbConnection
    Private tam As Redimensionar
    Private _colorear As Colorear
    Dim disco As String
    Dim proc As String
    Dim idioma As String

    ''' <summary>
    ''' The caller reads this after the dialog closes; it is set only on the OK paths, so on Cancel
    ''' it stays empty.
    ''' </summary>
    Friend textoSeleccionado As String = ""

    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal _idioma As String, ByVal _tam As Redimensionar, ByVal posicion As Point, ByVal tamaño As Size)
        Me.conexion = conexion
        Me.disco = disco
        Me.proc = proc
        idioma = _idioma
        tam = _tam
        lanzarPrincipal(posicion, tamaño)
    End Sub

    Sub lanzarPrincipal(ByVal posicion As Point, ByVal tamaño As Size)
        InitializeComponent()
        ' This runs after InitializeComponent because the lines below read cmd_Salir and the
        ' form's Width and Height, which are set there.
        _colorear = New Colorear(conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "->" & Me.GetType.ToString)
        _colorear.ColorearFormulario(Me)
        tam.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, True)
        Me.Top = posicion.Y
        Me.Left = posicion.X
        CodigoColorLetra = _colorear.Obtenercolorletra
        CodigoColorBorde = cmd_Salir.FlatAppearance.BorderColor
    End Sub

    Private Sub frmSeleccionPlantilla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarPlantillas(conexion, gridPlantillas)
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub gridPlantillas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridPlantillas.CellClick
        ' RowIndex is -1 for the header row, so a header click neither selects a template nor
        ' closes the form.
        If e.RowIndex > -1 Then
            textoSeleccionado = gridPlantillas.Rows(e.RowIndex).Cells("texto").Value
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub gridPlantillas_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles gridPlantillas.CellMouseLeave
        txtVisor.Text = ""
    End Sub

    Private Sub gridPlantillas_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gridPlantillas.CellMouseMove
        If e.RowIndex > -1 Then
            txtVisor.Text = gridPlantillas.Rows(e.RowIndex).Cells("texto").Value
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim SP As New frmPlantillas(conexion, disco, proc, tam, idioma, True)
        ' If the editor is cancelled, this dialog stays open and textoSeleccionado keeps its
        ' value.
        If SP.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            textoSeleccionado = SP.PlantillaSeleccionada
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        SP.Dispose()
    End Sub
End Class
