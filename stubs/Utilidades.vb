' Stand-in for the maker's Utilidades library (database helper, form sizing and colouring,
' translation, keyboard checks and the program's constant texts), written from its callers in
' src/ with only the members they use.
Imports System.Data.OleDb

Namespace Global.Utilidades

    ''' <summary>Runs SQL on the OleDb connection it was given.</summary>
    Public Class ConexionBD
        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>
        ''' Opens the main database: the folder (Discoccee, relative to the program's folder unless
        ''' rooted) and file (Proccee) named in the first row of the start file's Datos table.
        ''' </summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim ini As New VariablesIniciales
            Dim conIni As New OleDbConnection(ini.ConexionLocal)
            conIni.Open()
            Dim datos As DataTableReader = New ConexionBD(conIni).ConsultaBD_DataTableReader(ini.ProcesoBind)
            conIni.Close()
            If Not datos.Read Then Throw New InvalidOperationException("La tabla Datos no indica la base de datos principal.")
            Dim ruta As String = IO.Path.Combine(Application.StartupPath, CStr(datos(ini.Disco)).Replace("\"c, IO.Path.DirectorySeparatorChar), CStr(datos(ini.Proceso)))
            Dim conexion As New OleDbConnection(ini.IniConex & ruta)
            conexion.Open()
            Return New ConexionBD(conexion)
        End Function

        ''' <summary>A bare table name is read whole, as OleDb does for a table-direct command.</summary>
        Public Function ConsultaBD_DataTable(ByVal sql As String) As DataTable
            If Not sql.Trim().Contains(" ") Then sql = "SELECT * FROM [" & sql.Trim() & "]"
            Dim ds As New DataSet
            Dim adaptador As New OleDbDataAdapter(sql, _conexion)
            adaptador.Fill(ds, "tabla")
            Return ds.Tables("tabla")
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Return ConsultaBD_DataTable(sql).CreateDataReader()
        End Function

        Public Function LeerTabla(ByVal tabla As String) As DataTableReader
            Return ConsultaBD_DataTableReader("SELECT * FROM [" & tabla & "]")
        End Function

        Public Function GrabacionBD(ByVal sql As String) As Integer
            Return New OleDbCommand(sql, _conexion).ExecuteNonQuery()
        End Function

        ''' <summary>valores is the bracketed value list; campos, when given, the column list.</summary>
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal campos As String,
                                        ByVal registrar As Boolean, ByVal descripcion As String) As Integer
            Dim columnas As String = If(campos = "", "", " (" & campos & ")")
            Return GrabacionBD("INSERT INTO " & tabla & columnas & " VALUES " & valores)
        End Function

        ''' <summary>asignaciones is the SET list and condicion the WHERE clause without the word.</summary>
        Public Function Update_BD_Local(ByVal tabla As String, ByVal asignaciones As String, ByVal campos As String,
                                        ByVal registrar As Boolean, ByVal condicion As String, ByVal historico As Boolean,
                                        ByVal descripcion As String, ByVal usuario As String, ByVal equipo As String,
                                        ByVal codigo As Long) As Integer
            Return GrabacionBD("UPDATE " & tabla & " SET " & asignaciones & If(condicion = "", "", " WHERE " & condicion))
        End Function

        ''' <summary>condicion is appended as written, WHERE included.</summary>
        Public Function Delete_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal registrar As Boolean,
                                        ByVal condicion As String) As Integer
            Return GrabacionBD("DELETE FROM " & tabla & " " & condicion)
        End Function
    End Class

    ''' <summary>Scales forms and their controls.</summary>
    Public Class Redimensionar
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ''' <summary>The size forms are scaled to: the primary screen's working area.</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ''' <summary>
        ''' Scales the form and every control from the first size to the second; with
        ''' fuentes the fonts follow the smaller of the two factors.
        ''' </summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoInicial As Double, ByVal altoInicial As Double,
                                 ByVal anchoFinal As Double, ByVal altoFinal As Double, Optional ByVal fuentes As Boolean = False)
            If anchoInicial <= 0 Or altoInicial <= 0 Or anchoFinal <= 0 Or altoFinal <= 0 Then Exit Sub
            Dim fx As Single = CSng(anchoFinal / anchoInicial)
            Dim fy As Single = CSng(altoFinal / altoInicial)
            formulario.Scale(New SizeF(fx, fy))
            If fuentes Then EscalarFuentes(formulario, Math.Min(fx, fy))
        End Sub

        ''' <summary>Shrinks the form and its contents by a tenth.</summary>
        Public Sub ReducirResolucion(ByVal formulario As Form)
            CambiarTamaño(formulario, 10, 10, 9, 9, True)
        End Sub

        Private Sub EscalarFuentes(ByVal control As Control, ByVal factor As Single)
            For Each hijo As Control In control.Controls
                hijo.Font = New Font(hijo.Font.FontFamily, hijo.Font.Size * factor, hijo.Font.Style)
                EscalarFuentes(hijo, factor)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Colours forms from a palette shared by all of them; AumentarIndicecol moves every form to
    ''' the next palette entry.
    ''' </summary>
    Public Class Colorear
        ' barras, foco, cuadro de texto, letra
        Private Shared ReadOnly Paleta As Color()() = {
            New Color() {Color.SteelBlue, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.SeaGreen, Color.Honeydew, Color.WhiteSmoke, Color.DarkSlateGray},
            New Color() {Color.DimGray, Color.LightCyan, Color.Gainsboro, Color.Black}}
        Private Shared Indice As Integer = 0

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
        End Sub

        Public Function ObtenerColor_Barras() As Color
            Return Paleta(Indice)(0)
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Paleta(Indice)(1)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Paleta(Indice)(2)
        End Function

        Public Function Obtenercolorletra() As Color
            Return Paleta(Indice)(3)
        End Function

        Public Sub AumentarIndicecol()
            Indice = (Indice + 1) Mod Paleta.Length
        End Sub

        ''' <summary>Text boxes get the text box colour, the separator bars the bar colour.</summary>
        Public Sub ColorearFormulario(ByVal contenedor As Control)
            For Each control As Control In contenedor.Controls
                If TypeOf control Is TextBox Then
                    control.BackColor = ObtenercolorTextBox()
                    control.ForeColor = Obtenercolorletra()
                ElseIf TypeOf control Is Panel AndAlso control.Name.StartsWith("Separacion") Then
                    control.BackColor = ObtenerColor_Barras()
                End If
                ColorearFormulario(control)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Translates a form: the texts of the language set in the "Conta Idioma" table, read from
    ''' the Traducciones table by form and control name, replace the controls' own.
    ''' </summary>
    Public Class Idiomas
        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Form)
            Dim adaptador As New OleDbDataAdapter("SELECT control, texto FROM Traducciones WHERE formulario = ? AND idioma = " &
                                                  "(SELECT Conta_Idioma FROM [Conta Idioma])", conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("@formulario", formulario.Name)
            Dim ds As New DataSet
            adaptador.Fill(ds, "t")
            For Each fila As DataRow In ds.Tables("t").Rows
                If CStr(fila("control")) = formulario.Name Then
                    formulario.Text = fila("texto")
                Else
                    For Each control As Control In formulario.Controls.Find(fila("control"), True)
                        control.Text = fila("texto")
                    Next
                End If
            Next
        End Sub
    End Class

    Public Class Comprobaciones
        ''' <summary>
        ''' Lets digits through (and a decimal comma while decimales > 0 and the box has none);
        ''' any other character comes back as Chr(13), which the on-screen keyboard never types.
        ''' </summary>
        Public Function textoNumerico(ByVal caracter As Char, ByVal caja As TextBox, ByVal decimales As Integer) As Char
            If Char.IsDigit(caracter) Then Return caracter
            If caracter = ","c And decimales > 0 And Not caja.Text.Contains(",") Then Return caracter
            Return Chr(13)
        End Function
    End Class

    ''' <summary>The program's constant texts: file names, queries and the plantillas SQL pieces.</summary>
    Public Class VariablesIniciales
        Public IniConex As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
        Public FicheroIni As String = "\Datos.mdb"
        Public ConexionLocal As String = IniConex & Application.StartupPath & FicheroIni
        Public ProcesoBind As String = "Select * from Datos"
        Public Disco As String = "Discoccee"
        Public Proceso As String = "Proccee"
        Public accessToken As String = "microsoft.ace.oledb"
        Public accessTokenEx As String = "jet oledb:database password"
        Public Castellano As String = "Español"
        Public DirAyuda As String = "\Ayuda\"
        Public PuntoPDF As String = ".pdf"
        Public txtAyuda As String = ".pdf"

        Public TPlantillas As String = "plantillas"
        Public Numero As String = "numero"
        Public Nombre As String = "nombre"
        Public Texto As String = "texto"
        Public Maximo As String = "maximo"
        Public maxPlantillas As String = "SELECT MAX(numero) AS maximo FROM plantillas"
        Public RecogetextoPredefinido As String = "SELECT textopredefinido FROM parametros"
        Public TextoPredefinido As String = "textopredefinido"
        Public I_Plantillas As String = "INSERT INTO plantillas (numero, texto, consulta, nombre) VALUES ("
        Public V_plantillas As String = ", '"
        Public V_plantillas2 As String = "', '"
        Public V_plantillas3 As String = "')"
        Public U_Plantillas As String = "texto = '"
        Public W_NumeroUpdate As String = "numero = "
        Public W_Numero As String = "WHERE numero = "
        ' Comilla/Comilla2 turn a typographic apostrophe into an escaped plain one, Comilla4/5
        ' escape the plain apostrophe, Comilla3 closes a text literal.
        Public Comilla As String = ChrW(8217)
        Public Comilla2 As String = "''"
        Public Comilla3 As String = "'"
        Public Comilla4 As String = "'"
        Public Comilla5 As String = "''"
        Public Comma As String = ", "
        Public Fin_Linea As String = vbCrLf

        ''' <summary>The values are set where they are declared; nothing is left to load.</summary>
        Public Sub DevuelveConstantes()
        End Sub
    End Class

End Namespace
