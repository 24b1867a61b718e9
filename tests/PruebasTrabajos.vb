' One test a job, each started from the main menu as the program starts it.
Imports System.IO

<TestFixture>
Public Class PruebasTrabajos
    Inherits Prueba

    <Test>
    Public Sub ElMenuAbreLaBaseDelNegocioYHabilitaLosEnvios()
        Dim principal As frmPrincipal = Menu()
        Assert.AreEqual("CENTRO01", principal.lblNomComercialSolver.Text)
        Assert.IsTrue(principal.btnEnvioPuntual.Enabled)
    End Sub

    <Test>
    Public Sub EnvioPuntualAbreElEnlaceYAnotaElCorreo()
        Dim mensaje As String = "Hola Ana & Luis: 10% #2" & vbLf & "su cita"
        Enviar(Menu(), "600 11-22 33", mensaje)
        ' The message holds an ampersand, a percent sign, a hash and a line feed. The link must
        ' carry it as escaped by Uri.EscapeDataString. The spaces and hyphen in the phone are
        ' dropped from the link.
        Assert.AreEqual({"https://api.whatsapp.com/send?phone=0034600112233&text=" & Uri.EscapeDataString(mensaje)}, LinksRecibidos(1))
        ' The phone is stored exactly as typed, spaces and hyphen included.
        Assert.AreEqual(mensaje, Valor("SELECT mensaje FROM correos WHERE destinatario = '600 11-22 33'"))
        Assert.AreEqual(2020, Valor("SELECT estado FROM correos WHERE destinatario = '600 11-22 33'"))
        ' The count is three: the two seeded rows plus this send.
        Assert.AreEqual(3, Valor("SELECT COUNT(*) FROM correos"))
    End Sub

    <Test>
    Public Sub PlantillasGuardaUnaNueva()
        Dim principal As frmPrincipal = Menu()
        principal.btnPlantillas.PerformClick()
        Dim plantillas As frmPlantillas = Application.OpenForms.OfType(Of frmPlantillas)().Single()
        plantillas.cmdNuevo.PerformClick()
        plantillas.txtNombre.Text = "Oferta"
        plantillas.txtTexto.Text = "Descuento del 10%"
        plantillas.cmdAceptar.PerformClick()
        Assert.AreEqual("Descuento del 10%", Valor("SELECT texto FROM plantillas WHERE nombre = 'Oferta'"))
        ' The grid is reloaded with the two seeded templates plus the new one.
        Assert.AreEqual(3, plantillas.gridPlantillas.Rows.Count)
    End Sub

    <Test>
    Public Sub SeleccionDePlantillaLlenaElMensaje()
        ' Cell (1,1) is column 1 of the second row, so its template's text becomes the message.
        Dialogos.Al(Of frmSeleccionPlantilla)(Sub(f) Pulsar(f, "gridPlantillas_CellClick", f.gridPlantillas, New DataGridViewCellEventArgs(1, 1)))
        Assert.AreEqual("Le recordamos que tiene un importe pendiente", MensajeElegido(Menu()))
    End Sub

    <Test>
    Public Sub CorreosEnviadosCuentaLosDelPeriodo()
        ' Two rows dated in 2026 are added so the chosen period has history to count. The dates
        ' are written as yyyy-MM-dd.
        Valor("INSERT INTO correos (destinatario, fecha, tipo) VALUES ('600112233', '2026-01-12', 'Enviado'), ('600112233', '2026-11-02', 'Enviado')")
        Dim principal As frmPrincipal = Menu()
        Enviar(principal, "600112233", "Hola")
        Dialogos.Al(Of frmFechas)(Sub(f)
                                      ' Only the start date is changed; the end date keeps the
                                      ' form's default.
                                      f.mcDesde.SetDate(New Date(2026, 1, 1))
                                      f.cmdAceptar.PerformClick()
                                  End Sub)
        principal.btnCorreosEnviados.PerformClick()
        Dim estadisticas As frmEstadisticas = Application.OpenForms.OfType(Of frmEstadisticas)().Single()
        ' Four rows count as sent and one as rejected.
        Assert.AreEqual("4", estadisticas.lblEnviados.Text)
        Assert.AreEqual("1", estadisticas.lblRechazados.Text)
        Dim fechas As IEnumerable(Of String) = estadisticas.gridEstadisticas.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Fecha").Value))
        ' The grid shows each date as yyyyMMdd text, so the two inserted rows appear as 20260112
        ' and 20261102.
        Assert.That(fechas, Has.Member("20260112").And.Member("20261102"))
    End Sub

    ''' <summary>Opens a list from the menu and returns the clients' names it shows.</summary>
    Private Shared Function Lista(ByVal boton As Button, Optional ByVal enLaLista As Action(Of frmListaClientesPromos) = Nothing) As String()
        ' The handler fills this variable, and the function returns it once the button click comes
        ' back.
        Dim nombres() As String = Nothing
        Dialogos.Al(Of frmListaClientesPromos)(Sub(f)
                                                   ' The names are read before the optional action
                                                   ' runs, so they reflect the list as it first opened.
                                                   nombres = f.gridClientes.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("nombre").Value)).ToArray()
                                                   If enLaLista IsNot Nothing Then enLaLista(f)
                                                   ' Closing the list with its exit button lets the
                                                   ' click on the menu button finish.
                                                   f.cmd_Salir.PerformClick()
                                               End Sub)
        ' The click comes after the handler is set up, so the handler is in place when the list
        ' opens.
        boton.PerformClick()
        Return nombres
    End Function

    <Test>
    Public Sub CumpleanosListaLosDeHoyYSuCeldaAbreElMensaje()
        Dim principal As frmPrincipal = Menu()
        Dim telefono As String = Nothing
        Dialogos.Al(Of frmMensaje)(Sub(f)
                                       telefono = f.txtTlf.Text
                                       f.Close()
                                   End Sub)
        ' Clicking the "enviar" cell of the first row opens the message form with that client's
        ' phone.
        Dim nombres() As String = Lista(principal.cmdCumples, Sub(f) Pulsar(f, "gridClientes_CellClick", f.gridClientes, New DataGridViewCellEventArgs(f.gridClientes.Columns("enviar").Index, 0)))
        Assert.AreEqual({"Ana", "Marta"}, nombres)
        Assert.AreEqual("600112233", telefono)
    End Sub

    <Test>
    Public Sub DeudasListaLosQueDeben()
        Assert.AreEqual({"Luis", "Marta"}, Lista(Menu().cmdDeudas))
    End Sub

    <Test>
    Public Sub CaducidadDeBonosListaLosDeLosProximosTreintaDias()
        Assert.AreEqual({"Luis"}, Lista(Menu().cmdCadBonos))
    End Sub

    <Test>
    Public Sub CitasListaLasDeHoyYEnviaElRecordatorio()
        Dim principal As frmPrincipal = Menu()
        principal.cmdCitas.PerformClick()
        Dim citas As frmCitas = Application.OpenForms.OfType(Of frmCitas)().Single()
        Dim telefono As String = Nothing, mensaje As String = Nothing
        Dialogos.Al(Of frmMensaje)(Sub(f)
                                       telefono = f.txtTlf.Text
                                       mensaje = f.txtMensaje.Text
                                       f.Close()
                                   End Sub)
        ' Clicking the "enviarahora" cell of the first appointment opens the message form
        ' prefilled with a reminder.
        Pulsar(citas, "gridCitas_CellClick", citas.gridCitas, New DataGridViewCellEventArgs(citas.gridCitas.Columns("enviarahora").Index, 0))
        Assert.AreEqual({"Ana", "Luis"}, citas.gridCitas.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("cliente").Value)).ToArray())
        ' The list is closed once by its exit button and once by Close. Single then checks that
        ' each reopening leaves exactly one appointments form, and a visible one.
        citas.cmd_Salir.PerformClick()
        principal.cmdCitas.PerformClick()
        Application.OpenForms.OfType(Of frmCitas)().Single().Close()
        principal.cmdCitas.PerformClick()
        Assert.IsTrue(Application.OpenForms.OfType(Of frmCitas)().Single().Visible)
        Assert.AreEqual("600112233", telefono)
        ' The reminder starts with the client's name and includes the appointment time.
        StringAssert.StartsWith("Ana, ", mensaje)
        StringAssert.Contains(" 10:30", mensaje)
    End Sub

    <Test>
    Public Sub AltaServicioGuardaElNombre()
        Dim principal As frmPrincipal = Menu()
        Dialogos.Al(Of frmAltaServicio)(Sub(f)
                                            ' The name carries an accented letter and an
                                            ' apostrophe. The query below doubles the quote to
                                            ' match it.
                                            f.txtNombre.Text = "Estética O'Neil"
                                            f.bt_aceptar.PerformClick()
                                        End Sub)
        principal.bt_Alta.PerformClick()
        Assert.AreEqual(1, Valor("SELECT COUNT(*) FROM Servicios WHERE Nombre = 'Estética O''Neil'"))
    End Sub

    <Test>
    Public Sub AsistenteIAArrancaElAsistente()
        Menu().cmdAsistenteIA.PerformClick()
        ' The program is polled for up to ten seconds, because it starts AsistenteIA.exe without
        ' waiting for it.
        Dim limite As Date = Date.Now.AddSeconds(10)
        Dim pid As Integer = 0
        Do While pid = 0 AndAlso Date.Now < limite
            ' Each /proc entry is checked by its command line. Entries that cannot be read, or
            ' whose names are not numbers, throw and are skipped by the empty Catch.
            For Each proceso As String In Directory.GetDirectories("/proc")
                Try
                    If File.ReadAllText(proceso & "/cmdline").Contains("AsistenteIA.exe") Then pid = CInt(Path.GetFileName(proceso))
                Catch ex As Exception
                End Try
            Next
        Loop
        Assert.AreNotEqual(0, pid)
        ' Signal 9 ends the started process so it does not outlive the test.
        kill(pid, 9)
    End Sub
End Class
