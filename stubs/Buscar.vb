' Stand-in for the maker's Buscar library: the client search dialog, written from its caller
' (frmMensaje.seleccionarCliente).
Imports System.Data.OleDb

Namespace Global.Buscar

    Public Class Clientes
        ''' <summary>
        ''' Lists the clientes rows whose name contains the typed text; returns "code|name" for the
        ''' chosen row, or "-1" when the dialog is closed without choosing.
        ''' </summary>
        Public Function Buscar(ByVal conexion As OleDbConnection) As String
            Dim resultado As String = "-1"
            Dim dialogo As New Form With {.Text = "Buscar cliente", .Width = 420, .Height = 420, .StartPosition = FormStartPosition.CenterScreen}
            Dim filtro As New TextBox With {.Name = "txtFiltro", .Dock = DockStyle.Top}
            Dim lista As New DataGridView With {.Name = "gridClientes", .Dock = DockStyle.Fill, .ReadOnly = True,
                .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
            dialogo.Controls.Add(lista)
            dialogo.Controls.Add(filtro)
            Dim cargar = Sub()
                             Dim ds As New DataSet
                             Dim adaptador As New OleDbDataAdapter("SELECT codcliente, nombre, telefono1 FROM clientes WHERE nombre LIKE ? ORDER BY nombre", conexion)
                             adaptador.SelectCommand.Parameters.AddWithValue("@nombre", "%" & filtro.Text & "%")
                             adaptador.Fill(ds, "clientes")
                             lista.DataSource = ds.Tables("clientes")
                         End Sub
            AddHandler filtro.TextChanged, Sub() cargar()
            AddHandler lista.CellDoubleClick, Sub(s, e)
                                                  If e.RowIndex < 0 Then Exit Sub
                                                  resultado = lista.Rows(e.RowIndex).Cells("codcliente").Value & "|" & lista.Rows(e.RowIndex).Cells("nombre").Value
                                                  dialogo.DialogResult = DialogResult.OK
                                              End Sub
            cargar()
            dialogo.ShowDialog()
            Return resultado
        End Function
    End Class

End Namespace
