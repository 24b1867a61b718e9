' The rules and error paths the jobs rest on, reached from the main menu as the jobs are.
<TestFixture>
Public Class PruebasReglas
    Inherits Prueba

    <Test>
    Public Sub EnvioPuntualSinPrefijoTelefonoOMensajeAvisaYNoEnvia()
        ' Each call to Enviar is one send attempt. Every attempt leaves out one required field:
        ' the prefix here (passed as the empty fourth argument), the phone next, and the message
        ' last.
        Dim principal As frmPrincipal = Menu()
        Enviar(principal, "600112233", "Hola", "")
        Enviar(principal, "", "Hola")
        Enviar(principal, "600112233", "")
        ' The warnings come back in the same order as the attempts, one per rejected send.
        Assert.AreEqual({"Prefijo incorrecto", "Telefono incorrecto", "Debe introducir el mensaje"}, Dialogos.Avisos)
        ' No link was opened, because each attempt stopped at its warning.
        Assert.IsEmpty(LinksRecibidos(0))
        ' The table already holds two rows before the test. The three rejected sends add none. An
        ' accepted send in the other fixture raises the count to 3.
        Assert.AreEqual(2, Valor("SELECT COUNT(*) FROM correos"))
    End Sub

    <Test>
    Public Sub EnvioPuntualElTecladoEnPantallaBorraYEscribeSinEnviar()
        Dim texto As String = Nothing
        Dialogos.Al(Of frmMensaje)(Sub(f)
                                       f.txtMensaje.Text = "Hola"
                                       ' The focus handler is raised by hand instead of through
                                       ' real focus. The caret is then put after the four letters,
                                       ' so the keys act from the end of "Hola".
                                       Pulsar(f, "txt_GotFocus", f.txtMensaje, EventArgs.Empty)
                                       f.txtMensaje.Select(4, 0)
                                       ' Pressed in this order, the four keys turn "Hola" into "Ho
                                       ' 8".
                                       For Each tecla As Button In {f.bt_ce, f.Button9, f.Button13, f.bt_8}
                                           tecla.PerformClick()
                                       Next
                                       texto = f.txtMensaje.Text
                                       f.Close()
                                   End Sub)
        Menu().btnEnvioPuntual.PerformClick()
        Assert.AreEqual("Ho 8", texto)
        ' No warning was shown, so the keypad only edited the text and sent nothing.
        Assert.IsEmpty(Dialogos.Avisos)
    End Sub

    <Test>
    Public Sub UnMensajeLargoSeEnviaEnteroYSeAnotaCortado()
        ' Sixty characters is longer than the stored column keeps. Only letters are used, so the
        ' link text needs no escaping.
        Dim texto As New String("x"c, 60)
        Enviar(Menu(), "600112233", texto)
        ' The link carries all 60 characters, with 0034 in front of the phone number.
        Assert.AreEqual({"https://api.whatsapp.com/send?phone=0034600112233&text=" & texto}, LinksRecibidos(1))
        ' Only the first 49 characters are stored.
        Assert.AreEqual(texto.Substring(0, 49), Valor("SELECT mensaje FROM correos WHERE destinatario = '600112233'"))
    End Sub

    <Test>
    Public Sub PlantillasModificaYEliminaLaElegida()
        Dim principal As frmPrincipal = Menu()
        principal.btnPlantillas.PerformClick()
        Dim plantillas As frmPlantillas = Application.OpenForms.OfType(Of frmPlantillas)().Single()
        ' Clicking row 0 selects template number 1 for editing.
        Pulsar(plantillas, "gridPlantillas_CellClick", plantillas.gridPlantillas, New DataGridViewCellEventArgs(0, 0))
        plantillas.txtTexto.Text = "Felicidades, Ana's"
        plantillas.cmdAceptar.PerformClick()
        ' The apostrophe is stored as typed.
        Assert.AreEqual("Felicidades, Ana's", Valor("SELECT texto FROM plantillas WHERE numero = 1"))
        ' The total is still two, so accepting an edit updates the row and inserts nothing.
        Assert.AreEqual(2, Valor("SELECT COUNT(*) FROM plantillas"))

        ' Row 1 holds template number 2.
        Pulsar(plantillas, "gridPlantillas_CellClick", plantillas.gridPlantillas, New DataGridViewCellEventArgs(0, 1))
        plantillas.cmdEliminar.PerformClick()
        plantillas.cmdAceptar.PerformClick()
        Assert.AreEqual(0, Valor("SELECT COUNT(*) FROM plantillas WHERE numero = 2"))
        ' The grid is reloaded and shows the one template left.
        Assert.AreEqual(1, plantillas.gridPlantillas.Rows.Count)
    End Sub

    <Test>
    Public Sub PlantillasNoEliminaSinElegirUna()
        Dim principal As frmPrincipal = Menu()
        principal.btnPlantillas.PerformClick()
        Application.OpenForms.OfType(Of frmPlantillas)().Single().cmdEliminar.PerformClick()
        ' Nothing was selected, so delete only warns and the count stays at the seeded two.
        Assert.AreEqual({"No se ha seleccionado ningún Registro para Eliminar."}, Dialogos.Avisos)
        Assert.AreEqual(2, Valor("SELECT COUNT(*) FROM plantillas"))
    End Sub

    <Test>
    Public Sub LaPlantillaCreadaDesdeLaSeleccionLlegaAlMensaje()
        ' Button1 on the selection form leads to the template form, which the next handler fills
        ' in. The new template's text then comes back as the chosen message.
        Dialogos.Al(Of frmSeleccionPlantilla)(Sub(f) f.Button1.PerformClick())
        Dialogos.Al(Of frmPlantillas)(Sub(f)
                                          f.cmdNuevo.PerformClick()
                                          f.txtNombre.Text = "Aviso"
                                          f.txtTexto.Text = "Cerrado por vacaciones"
                                          f.cmdAceptar.PerformClick()
                                      End Sub)
        Assert.AreEqual("Cerrado por vacaciones", MensajeElegido(Menu()))
        Assert.AreEqual("Cerrado por vacaciones", Valor("SELECT texto FROM plantillas WHERE nombre = 'Aviso'"))
    End Sub

    <Test>
    Public Sub AltaServicioRechazaUnNombreVacio()
        Dim principal As frmPrincipal = Menu()
        Dialogos.Al(Of frmAltaServicio)(Sub(f)
                                            f.txtNombre.Text = ""
                                            f.bt_aceptar.PerformClick()
                                            f.Close()
                                        End Sub)
        principal.bt_Alta.PerformClick()
        Assert.AreEqual({"No se puede insertar un servicio vacio"}, Dialogos.Avisos)
        ' The empty name is refused, and the table keeps its single seeded service.
        Assert.AreEqual(1, Valor("SELECT COUNT(*) FROM Servicios"))
    End Sub
End Class
