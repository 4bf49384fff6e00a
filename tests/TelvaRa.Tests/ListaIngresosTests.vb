Imports System.IO

''' <summary>The order list's jobs: changing an order's state, paying on another date, exporting.</summary>
Public Class ListaIngresosTests
    <Fact>
    Public Sub CambioEstadoListoYEntregado()
        Dim id As Integer = NuevaOrden(Prepara(), "Ana", "T1", 1)
        Dim gen As New clsGeneral
        ' Locker 1 is set to state 2 and linked to the order, so delivering the order can be seen
        ' freeing it.
        gen.addCasillero("C1", "Casillero 1", 1, 1)
        gen.cambiaEstadoCasillero(1, 2)
        gen.addCasilleroOperacion(1, id)
        Dim lista = AbreLista()
        ' Before saving, the state form must show this order, its client and the current state
        ' Recibido.
        Dim mensajes = CambiaEstado(lista, "Listo", Sub(f)
                                                  Assert.Equal(CStr(id), f.lblnrodoc.Text)
                                                  Assert.Equal("Ana", f.lblcliente.Text)
                                                  Assert.Equal("Recibido", f.lblestadoactual.Text)
                                              End Sub)
        ' The only message is that no e-mail is configured; the client was made with an empty run.
        Assert.Contains("no tiene email configurado", mensajes.Single())
        Dim op = Consulta("select IDEstado, FechaListo, FechaSalida from operacion_prenda").Rows(0)
        ' Listo sets IDEstado 4 and FechaListo, and leaves FechaSalida empty.
        Assert.Equal(4, CInt(op("IDEstado")))
        Assert.False(IsDBNull(op("FechaListo")))
        Assert.True(IsDBNull(op("FechaSalida")))

        Dim orden As New clsOrdenes
        ' The order is paid in full first, since an unpaid order is refused delivery.
        orden.modificaOrdenCobrar(id, 0, 1500, 1, "PAGO", 0)
        orden.abonoOrden(id, 1500, 1)
        Assert.Empty(CambiaEstado(lista, "Entregado"))
        op = Consulta("select IDEstado, FechaSalida, IDUsuarioEntrega from operacion_prenda").Rows(0)
        ' Entregado sets IDEstado 2, FechaSalida and the delivering user (IDUSUARIO 1).
        Assert.Equal(2, CInt(op("IDEstado")))
        Assert.False(IsDBNull(op("FechaSalida")))
        Assert.Equal(1, CInt(op("IDUsuarioEntrega")))
        ' Delivery puts locker 1 back to state 1 and marks its link to the order with Estado 0.
        Assert.Equal(1, CInt(Consulta("select IDEstado from casillero").Rows(0)(0)))
        Assert.Equal(0, CInt(Consulta("select Estado from casillero_operacion").Rows(0)(0)))
        ' The list's state column is refreshed after the change.
        Assert.Equal("Entregado", lista.dgvIngresos.Item(3, 0).Value)
        lista.Close()
    End Sub

    <Fact>
    Public Sub OrdenImpagaNoSeEntrega()
        NuevaOrden(Prepara(), "Ana", "T1", 1)
        Dim lista = AbreLista()
        Assert.Contains("no está pagada", CambiaEstado(lista, "Entregado").Single())
        Dim op = Consulta("select IDEstado, FechaSalida from operacion_prenda").Rows(0)
        ' The refusal leaves the order at state 1 with no exit date.
        Assert.Equal(1, CInt(op("IDEstado")))
        Assert.True(IsDBNull(op("FechaSalida")))
        ' The state form is reached through its default instance, the same one CambiaEstado used.
        TelvaRa.My.MyProject.Forms.frmCambioEstado.Close()
        lista.Close()
    End Sub

    <Fact>
    Public Sub PagarEnNuevaFechaGuardaEsaFecha()
        ' Both orders are taken on the same form; NuevaOrden clears its grid each time, so each
        ' order has only its own line.
        Dim ing = Prepara()
        Dim id As Integer = NuevaOrden(ing, "Ana", "T1", 1)
        Dim otra As Integer = NuevaOrden(ing, "Beto", "T2", 2)
        Dim lista = AbreLista()
        ' The list puts the newest order first, so row 1 is Ana's 1500 order.
        lista.dgvIngresos.CurrentCell = lista.dgvIngresos.Item(0, 1)
        lista.PagarEnNuevaFechaToolStripMenuItem.PerformClick()
        Dim pf = TelvaRa.My.MyProject.Forms.frmPagarFecha
        pf.dtFecha.Value = New Date(2024, 3, 15, 10, 30, 0)
        Assert.Empty(ConMensajes(Sub() pf.btnPagar.PerformClick()))
        Dim cobrar = TelvaRa.My.MyProject.Forms.frmCobrar
        Assert.Equal("1500", cobrar.lblTotalPagar.Text)
        ' A discount that isn't a number leaves the total at 1500.
        cobrar.txtdescuento.Text = "x"
        Assert.Equal("1500", cobrar.lblTotalPagar.Text)
        cobrar.txtdescuento.Text = ""
        cobrar.CheckBox1.Checked = True
        ' A lone "-" is turned into "0", leaving the full 1500 remaining.
        cobrar.txtTotalAbono.Text = "-"
        Assert.Equal({"0", "1500"}, {cobrar.txtTotalAbono.Text, cobrar.lblrestante.Text})
        cobrar.txtTotalAbono.Text = ""
        Assert.Equal({"Error, Faltan datos para abonar"}, ConMensajes(Sub() cobrar.btnEfectivo.PerformClick()))
        cobrar.CheckBox1.Checked = False
        Assert.Equal("Ana", cobrar.lblcliente.Text)
        ' chknoimprime is checked so that paying doesn't print.
        cobrar.chknoimprime.Checked = True
        ' Paid with 2.5 % off under a comma-decimal culture.
        EnChile(Sub()
                    ' "2,5" under the comma culture is 2.5%: 1500 × 0.975 = 1462.5.
                    cobrar.txtdescuento.Text = "2,5"
                    Assert.Empty(ConMensajes(Sub() cobrar.btnEfectivo.PerformClick()))
                End Sub)
        ' FechaPago holds the date picked on frmPagarFecha, not the time of payment.
        Assert.Equal(New Date(2024, 3, 15, 10, 30, 0), CDate(Consulta("select FechaPago from operacion_prenda where IDOperacion=" & id).Rows(0)(0)))
        Assert.Equal(1462.5, CDbl(Consulta("select Total from operacion_prenda where IDOperacion=" & id).Rows(0)(0)))
        Dim pagos = New clsOrdenes().getPagosxId(id)
        Assert.Equal(1462.5, CDbl(pagos.Rows.Cast(Of DataRow).Single()("Monto")))
        Assert.Equal(1, CInt(pagos.Rows(0)("IDMedioPago")))
        ' Beto's order gets no payment.
        Assert.Empty(New clsOrdenes().getPagosxId(otra).Rows)
        lista.Close()
    End Sub

    <Fact>
    Public Sub OrdenMovidaAOtroDiaSeFiltraEnEseDia()
        Dim id As Integer = NuevaOrden(Prepara(), "Ana", "T1", 1)
        Dim lista = AbreLista()
        lista.CambiarFechaToolStripMenuItem.PerformClick()
        Dim cf = TelvaRa.My.MyProject.Forms.frmCambiarFecha
        ' Moving the order to tomorrow takes it out of today's list.
        cf.dteFecha.Value = Today.AddDays(1)
        cf.btnGuardar.PerformClick()
        Assert.Empty(lista.dgvIngresos.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
        ' With the list empty, nothing is selected, and the menu asks for a row.
        Assert.Equal({"Seleccione ingreso  que desea modificar"}, ConMensajes(Sub() lista.CambiarFechaToolStripMenuItem.PerformClick()))
        lista.dteFechaDesde.Value = Today.AddDays(1)
        lista.dteFechaHasta.Value = Today.AddDays(1)
        lista.btnfiltro2.PerformClick()
        Assert.Equal(id, CInt(lista.dgvIngresos.Item(0, 0).Value))
        ' Column 12 shows the moved date.
        Assert.Equal(Today.AddDays(1), CDate(lista.dgvIngresos.Item(12, 0).Value))
        lista.Close()
    End Sub

    <Fact>
    Public Sub ExportaExcelYPdf()
        Dim ing = Prepara()
        Dim id As Integer = NuevaOrden(ing, "Ana", "T1", 1)
        Dim otra As Integer = NuevaOrden(ing, "Beto", "T2", 2)
        Dim lista = AbreLista()
        ' The folder is named after the process ID and deleted at the end.
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "telvara-lista-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(carpeta)
        ' ConDialogos gives the save dialog this folder and the name "lista".
        Assert.Equal({"Exportación guardada correctamente"}, ConMensajes(Sub() ConDialogos(carpeta, "lista", Sub() lista.btnExportar.PerformClick())))
        ' The file is read as tab-separated text: a header and one line per order, newest first.
        Dim filas = File.ReadAllLines(Path.Combine(carpeta, "lista.xlsx")).Select(Function(l) l.Split(vbTab)).ToList()
        Assert.Equal(3, filas.Count)
        Assert.Equal({"NRO DOC", "TICKET"}, {filas(0)(0), filas(0)(18)})
        Assert.Equal({CStr(otra), "Recibido", "admin", "Lavado", "Camisas", "Terno", "Beto", "T2"}, {filas(1)(0), filas(1)(1), filas(1)(3), filas(1)(4), filas(1)(5), filas(1)(6), filas(1)(14), filas(1)(18)})
        Assert.Equal({CStr(id), "Camisa", "Ana", "T1"}, {filas(2)(0), filas(2)(6), filas(2)(14), filas(2)(18)})

        Assert.Equal({"Exportación guardada correctamente"}, ConMensajes(Sub() ConDialogos(carpeta, "lista", Sub() lista.DescargarPDFToolStripMenuItem.PerformClick())))
        Dim pdf = File.ReadAllLines(Path.Combine(carpeta, "lista.pdf"))
        Assert.Equal(5, pdf.Length)
        Assert.StartsWith("DOC" & vbTab, pdf(2))
        Assert.StartsWith(otra & vbTab, pdf(3))
        lista.Close()
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>A fresh base with an open cash register, one family, two products; gives the order screen to take orders on.</summary>
    Friend Shared Function Prepara() As Ingresos
        Nueva()
        IDUSUARIO = 1
        Dim gen As New clsGeneral
        CODIGOCAJAOPERACION = gen.getUltimoIDCajaOperacion()
        ' Opens the register with no arguments, under the code read just before.
        gen.abreCaja()
        Dim prod As New clsProductos
        prod.insertarCategoria("Lavado")
        prod.insertarSubCategoria(1, "Camisas")
        prod.insertarProducto("Camisa", 1, 1500, "u")
        prod.insertarProducto("Terno", 1, 4000, "u")
        ' Returns the default Ingresos instance; its grid is only the carrier of order lines for
        ' insertaOperacionPrenda.
        Return TelvaRa.My.MyProject.Forms.Ingresos
    End Function

    ''' <summary>An order of one unit of a product for a new client, delivery today, as Ingresos.ingresaorden makes it.</summary>
    Friend Shared Function NuevaOrden(ByVal ing As Ingresos, ByVal cliente As String, ByVal ticket As String, ByVal producto As Integer) As Integer
        ' Every client gets phone "555", so the lookup by phone and name finds the one just
        ' inserted.
        Dim cli As New clsClientes With {.run = "", .nombre = cliente, .telefono = "555"}
        cli.insertarCliente(cli)
        Dim idcliente As Integer = cli.buscaClientexTelefonoynombre("555", cliente).Rows(0)("IDCliente")
        Dim valor As Double = New clsProductos().buscarProductosID(producto).Rows(0)("Valor")
        ing.dgvOrdenes.Rows.Clear()
        ' A single line of one unit at the product's price, with subcategory and group 1.
        ing.dgvOrdenes.Rows.Add(producto, 1, "u", "", valor, "", "", 1, 1)
        ' Delivery is today at 18:00, which keeps the order in today's list.
        Return New clsOrdenes().insertaOperacionPrenda(idcliente, IDUSUARIO, valor, ticket, 0, 0, "NULL", Now.ToString("yyyy-MM-dd 18:00:00"), "", ing)
    End Function

    Friend Shared Function AbreLista() As frmListaIngresos
        ' Default instance: each call returns the same list until it is closed.
        Dim lista = TelvaRa.My.MyProject.Forms.frmListaIngresos
        lista.Show()
        Return lista
    End Function

    ''' <summary>"Cambiar Estado" on the list's current row, then the new state saved; gives the messages shown.</summary>
    Friend Shared Function CambiaEstado(ByVal lista As frmListaIngresos, ByVal estado As String, Optional ByVal revisa As Action(Of frmCambioEstado) = Nothing) As List(Of String)
        lista.CambiarEstadoToolStripMenuItem.PerformClick()
        Dim f = TelvaRa.My.MyProject.Forms.frmCambioEstado
        If revisa IsNot Nothing Then revisa(f)
        ' FindStringExact returns -1 for a state the combo doesn't list, which leaves nothing
        ' selected.
        f.cboEstado.SelectedIndex = f.cboEstado.FindStringExact(estado)
        Return ConMensajes(Sub() f.btnGuardar.PerformClick())
    End Function
End Class
