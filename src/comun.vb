' Shared state and loaders used by several forms.
Imports System.Data.OleDb

Module comun
    ' Letter and border colours of the form that set them last.
    Public CodigoColorLetra As Color
    Public CodigoColorBorde As Color

    ''' <summary>Fills a templates grid from the plantillas table.</summary>
    Public Sub CargarPlantillas(ByVal conexion As OleDbConnection, ByVal grid As DataGridView)
        Dim ds As New DataSet
        Dim adaptador As New OleDbDataAdapter("SELECT numero, nombre, texto FROM plantillas ORDER BY nombre", conexion)
        adaptador.Fill(ds, "plantillas")
        grid.DataSource = ds.Tables("plantillas")
    End Sub

    ''' <summary>Clients whose birthday is today, as the "tb" table the list form binds.</summary>
    Public Function ObtenerClientesCumpleanos(ByVal conexion As OleDbConnection) As DataSet
        Dim ds As New DataSet
        Dim adaptador As New OleDbDataAdapter("Select * from lista_telefonos where Month(fechanacimiento) = ? And Day(fechanacimiento) = ? ORDER BY codigo", conexion)
        adaptador.SelectCommand.Parameters.AddWithValue("@mes", Date.Today.Month)
        adaptador.SelectCommand.Parameters.AddWithValue("@dia", Date.Today.Day)
        adaptador.Fill(ds, "tb")
        Return ds
    End Function
End Module
