Imports System.Drawing

''' <summary>The order ticket and the garment labels of frmPrincipal.imprimir, rendered without a printer.</summary>
Public Class ImprimirTests
    ''' <summary>
    ''' An order entered as Ingresos enters it (its grid's rows as addProd lays them, handed to clsOrdenes)
    ''' and paid with a deposit: CAMISAS in two groups (Lavado: Camisa and Corbata; Planchado: Pantalón),
    ''' ALFOMBRAS in one.
    ''' </summary>
    Private Function Orden() As Integer
        ' Builds the order from a fresh base and returns its IDOperacion; every test in this class
        ' prints from this one order.
        Nueva()
        ' Header, currency and user globals that the ticket reads; MONEDA 14 with SIMBOLOM "$"
        ' gives amounts such as "$ 16,000", and IMPCODIGOBARRA True adds the "N{id}G" barcode
        ' line.
        NOMBRENEGOCIO = "Lavandería Sol" : RUTNEGOCIO = "76.123.456-7" : CONDICIONESNEGOCIO = "No se responde tras 30 días."
        MONEDA = 14 : SIMBOLOM = "$" : IDUSUARIO = 1 : IMPCODIGOBARRA = True
        Dim prod As New clsProductos
        prod.insertarCategoria("Camisas") : prod.insertarCategoria("Alfombras")
        ' Subcategories are numbered in insertion order: Lavado 1 and Planchado 2 under Camisas,
        ' Limpieza 3 under Alfombras; the product rows below refer to these numbers.
        prod.insertarSubCategoria(1, "Lavado") : prod.insertarSubCategoria(1, "Planchado") : prod.insertarSubCategoria(2, "Limpieza")
        prod.insertarProducto("Camisa", 1, 1500, "u") : prod.insertarProducto("Corbata", 1, 1000, "u")
        prod.insertarProducto("Pantalón", 2, 2000, "u") : prod.insertarProducto("Alfombra", 3, 8000, "m2")
        Dim cli As New clsClientes With {.nombre = "Ana Pérez", .telefono = "99887766"}
        cli.insertarCliente(cli)
        Dim ing As New Ingresos
        ' Rows whose first column is 0 are group headers carrying the group name and its comment
        ' ("Sin almidón"); the last column is the group number that ties each product row to its
        ' header.
        ing.dgvOrdenes.Rows.Add(0, "", "", "", "Lavado", "Sin almidón", "Nota", "0", 1)
        ' Subtotals are quantity times price: 2 × 1500 = 3000 here, 2 × 8000 = 16000 for Alfombra,
        ' so the four lines add up to the 22000 passed as the total.
        ing.dgvOrdenes.Rows.Add(1, 2, "u", "Camisa", 3000, "Cuello sucio", "Nota", 1, 1)
        ing.dgvOrdenes.Rows.Add(2, 1, "u", "Corbata", 1000, "", "Nota", 1, 1)
        ing.dgvOrdenes.Rows.Add(0, "", "", "", "Planchado", "", "Nota", "0", 2)
        ing.dgvOrdenes.Rows.Add(3, 1, "u", "Pantalón", 2000, "", "Nota", 2, 2)
        ing.dgvOrdenes.Rows.Add(0, "", "", "", "Limpieza", "", "Nota", "0", 3)
        ing.dgvOrdenes.Rows.Add(4, 2, "m2", "Alfombra", 16000, "", "Nota", 3, 3)
        Dim ord As New clsOrdenes
        ' The delivery time "2025-01-10 18:00:00" comes back on the ticket as "Entrega: 10-01-2025
        ' 18:00".
        Dim id = ord.insertaOperacionPrenda(1, 1, 22000, "T-77", 0, 0, "NULL", "2025-01-10 18:00:00", "Entregar doblado", ing)
        ' A 10% discount on 22000 gives 19800; after the 5000 deposit the ticket shows Saldo
        ' 14800.
        ord.modificaOrdenCobrar(id, 10, 19800, 1, "ABONO", 5000)
        ord.abonoOrden(id, 5000, 1)
        Return id
    End Function

    Private Function Textos(ByVal pagina As List(Of frmPrincipal.LineaImpresion)) As List(Of String)
        ' Text and amount are joined by a space and trimmed, so lines without an amount compare by
        ' their text alone.
        Return pagina.Select(Function(l) (l.Texto & " " & l.Importe).Trim).ToList
    End Function

    Private Function Pesos(ByVal valor As Integer) As String
        ' Formats in the current culture, as the ticket is expected to; 16000 gives "$ 16,000"
        ' when the group separator is a comma.
        Return "$ " & valor.ToString("#,##0")
    End Function

    <Fact>
    Public Sub TicketDeAbonoEnOrden()
        Dim id = Orden()
        Dim f As New frmPrincipal
        ' The date argument ends in a space, so date and time join into "Fecha: 10-01-2025
        ' 09:30:00".
        Dim pags = f.paginasImpresion(id, "ABONO", 5000, "10-01-2025 ", "09:30:00", True)
        Assert.Single(pags)
        Dim t = Textos(pags(0))
        Dim esperado = {"Lavandería Sol", "76.123.456-7", "ORDEN Nº " & id, "N" & id & "G", "Fecha: 10-01-2025 09:30:00", "Atiende: admin",
                        "Cliente: Ana Pérez", "Fono: 99887766", "Ticket: T-77", "Entrega: 10-01-2025 18:00", "Entregar doblado",
                        "ALFOMBRAS", "LIMPIEZA", "2m2 x Alfombra " & Pesos(16000), "CAMISAS", "LAVADO", "Sin almidón", "2u x Camisa " & Pesos(3000),
                        "Cuello sucio", "PLANCHADO", "1u x Pantalón " & Pesos(2000), "Subtotal " & Pesos(22000), "Descuento 10% " & Pesos(2200),
                        "TOTAL " & Pesos(19800), "Pagado " & Pesos(5000), "Saldo " & Pesos(14800), "Medio de pago: Efectivo", "No se responde tras 30 días."}
        ' Every expected line must be present, and the indices must ascend, so they must also
        ' appear in this order; families print ALFOMBRAS before CAMISAS.
        Dim indices = esperado.Select(Function(s) t.IndexOf(s)).ToList
        Assert.DoesNotContain(-1, indices)
        Assert.Equal(indices.OrderBy(Function(i) i), indices)
        ' Corbata is only required to be present; its position is not checked.
        Assert.Contains("1u x Corbata " & Pesos(1000), t)
        Assert.Equal("BARRA", pags(0)(t.IndexOf("N" & id & "G")).Estilo)
        Using bmp As New Bitmap(320, 2000), g As Graphics = Graphics.FromImage(bmp)
            ' dibujaPagina's return value must exceed 400 when a 320-wide page is drawn on a
            ' 2000-high bitmap.
            Assert.True(f.dibujaPagina(g, pags(0), 320) > 400)
        End Using

        ' A PAGO ticket with an empty date and time: no Saldo line, no conditions text, and the
        ' date falls back to today.
        Dim pago = Textos(f.paginasImpresion(id, "PAGO", 0, "", "", False)(0))
        Assert.DoesNotContain(pago, Function(s) s.StartsWith("Saldo"))
        Assert.DoesNotContain("No se responde tras 30 días.", pago)
        Assert.StartsWith("Fecha: " & Now.ToString("dd-MM-yyyy"), pago.First(Function(s) s.StartsWith("Fecha: ")))
    End Sub

    <Fact>
    Public Sub EtiquetasUnaPorFamiliaYGrupo()
        Dim id = Orden()
        Dim pags = New frmPrincipal().paginasImpresion(id, "FAMILIAS", 0, "", "", False)
        ' The third line names the family and group; the list is sorted because page order is not
        ' asserted, and two CAMISAS groups give two labels.
        Dim familias = pags.Select(Function(p) Textos(p)(2)).OrderBy(Function(s) s).ToList
        Assert.Equal({"ALFOMBRAS 1", "CAMISAS 1", "CAMISAS 2"}, familias)
        Assert.All(pags, Sub(p) Assert.Equal({"ORDEN Nº " & id, "Ana Pérez", "Entrega: 10-01-2025 18:00"}, {Textos(p)(0), Textos(p)(1), Textos(p)(3)}))
    End Sub

    <Fact>
    Public Sub SinImpresoraAvisa()
        Dim id = Orden()
        NOMBREIMPRESORA1 = "NoExiste"
        Dim f As New frmPrincipal
        ' With NOMBREIMPRESORA1 naming no installed printer, imprimir shows a message instead of
        ' printing.
        Assert.Contains("No se encuentra la impresora NoExiste", ConMensajes(Sub() f.imprimir(1, id, Nothing, 1, "PAGO", 0, "", "", False)))
    End Sub
End Class
