''' <summary>The main window: what it loads at start and the screens its menu opens.</summary>
Public Class PrincipalTests
    <Fact>
    Public Sub CargaLaConfiguracionYAbreCadaPantalla()
        Nueva()
        IDUSUARIO = 1
        IDPERFIL = 1
        Dim gen As New clsGeneral
        CODIGOCAJAOPERACION = gen.getUltimoIDCajaOperacion()
        ' The code is saved and then set to -1, so the 610 check only passes if loading the main
        ' window restores it.
        gen.abreCaja("getdate()", "")
        Dim codigo As Integer = CODIGOCAJAOPERACION
        CODIGOCAJAOPERACION = -1
        ' Configuration 4's Param2 and Param3 become CANTIMPSALIDA 3 and CANTIMPENTRADA 1.
        Consulta("update configuracion set Param2='3', Param3='1' where IDConfiguracion=4")
        Dim p As New frmPrincipal
        p.Show()
        Assert.Equal({14, 3, 1, codigo}, {MONEDA, CANTIMPSALIDA, CANTIMPENTRADA, CODIGOCAJAOPERACION})
        Assert.Equal({"$", "Tickets", "320", "10", " Impresora x"}, {SIMBOLOM, NOMBREIMPRESORA1, ANCHOPAPEL1, ALTOPAPEL1, NOMBREIMPRESORA2})
        Dim pantallas As New Dictionary(Of ToolStripMenuItem, String) From {
            {p.mnuIngresos, "Ingresos"}, {p.mnuListaIngresos, "frmListaIngresos"}, {p.mnuCaja, "frmCaja"},
            {p.mnuCasillero, "frmCasillero"}, {p.mnuProductos, "frmProductos"}, {p.mnuContabilizaTrabajo, "frmContabilizaTrabajo"},
            {p.mnuOperariosBonos, "frmOperariosBonos"}, {p.mnuPorcentajeBonos, "frmPorcentajeBonos"},
            {p.mnuConfiguracion, "frmConfiguracion"}, {p.mnuImpresora1, "frmImpresora"}, {p.mnuImpresora2, "frmImpresora"},
            {p.mnuRespaldo, "frmRespaldo"}, {p.mnuLimpiarDatos, "LimpiarDatos"}, {p.mnuAcercade, "frmAcercade"}}
        ' Each menu item must open its form, found by name and visible, without any message; the
        ' form is closed before the next item.
        For Each item In pantallas
            Assert.Empty(ConMensajes(Sub() item.Key.PerformClick()))
            Dim abierta As Form = FormFunctions.GetFormByName(item.Value)
            Assert.True(abierta IsNot Nothing AndAlso abierta.Visible, item.Value)
            ' The second printer item opens frmImpresora on configuration 5.
            If item.Key Is p.mnuImpresora2 Then Assert.Equal("5", CType(abierta, frmImpresora).lblIDConf.Text)
            abierta.Close()
        Next
        p.Close()
    End Sub
End Class
