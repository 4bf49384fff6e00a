''' <summary>Order intake: products picked on the screen, a kg line, a group note, the customer and a deposit.</summary>
Public Class IngresosTests
    ''' <summary>
    ''' Seeds one family (category and subcategory 1) with Camisa at 1500 per unit and "Ropa por
    ''' kilo" at 2000 per kg, then adds cheap products numbered 3 to cuantos; with 2 the loop adds
    ''' none, with 11 it brings the catalogue to 11.
    ''' </summary>
    Private Shared Sub Productos(ByVal cuantos As Integer)
        Consulta("insert into categoria_producto(Descripcion) values('Lavado')")
        Consulta("insert into subcategoria_producto(IDCategoria,Descripcion) values(1,'Camisas')")
        Consulta("insert into productos(Nombre,IDSubCategoria,Valor,Estado,Unidad) values('Camisa',1,1500,1,'u'),('Ropa por kilo',1,2000,1,'kg')")
        For i As Integer = 3 To cuantos
            Consulta("insert into productos(Nombre,IDSubCategoria,Valor,Estado) values('Prenda " & i & "',1,100,1)")
        Next
    End Sub

    <Fact>
    Public Sub OrdenConKiloNotaYAbonoQuedaGuardada()
        Nueva()
        IDUSUARIO = 1
        IDPERFIL = 1
        Dim gen As New clsGeneral
        ' CODIGOCAJAOPERACION is set before abreCaja, so the register opens under that code.
        CODIGOCAJAOPERACION = gen.getUltimoIDCajaOperacion()
        Assert.True(gen.abreCaja("getdate()", ""))
        Productos(2)
        Dim f As New Ingresos
        f.Show()
        ' The family tab's buttons are named by category ID, the product panel's by product ID.
        CType(f.TabControlFamilia.SelectedTab.Controls.Find("1", True).Single(), Button).PerformClick()
        CType(f.pnlProd.Controls.Find("1", True).Single(), Button).PerformClick()
        ' The kg product asks for a quantity in a frmCantidad named after the order form plus
        ' "Cant".
        CType(f.pnlProd.Controls.Find("2", True).Single(), Button).PerformClick()
        Dim cantidad As frmCantidad = FormFunctions.GetFormByName(f.Name & "Cant")
        cantidad.txtCantidad.Text = "1,5"
        cantidad.btnAceptar.PerformClick()
        ' 1500 for the Camisa plus 1.5 kg × 2000 = 3000 gives 4500.
        Assert.Equal("4500", f.txtTotal.Text)
        ' "-" takes one kg off the 1.5 kg line, then the half kilo left, and the line goes.
        f.dgvOrdenes.CurrentCell = f.dgvOrdenes.Item(1, 2)
        ' The first press leaves 0.5 kg (total 2500); the second removes the line, leaving the
        ' group header and the Camisa.
        f.btndel.PerformClick()
        f.btndel.PerformClick()
        Assert.Equal({"1500", "2"}, {f.txtTotal.Text, CStr(f.dgvOrdenes.Rows.Count)})
        ' The kg line is added again at 1.5 kg, so the total is back to 4500.
        CType(f.pnlProd.Controls.Find("2", True).Single(), Button).PerformClick()
        cantidad = FormFunctions.GetFormByName(f.Name & "Cant")
        cantidad.txtCantidad.Text = "1,5"
        cantidad.btnAceptar.PerformClick()
        Dim nota As New frmComentarioPrenda
        nota.Show()
        ' frmFrom is the order form the note is written to; lblidx "0" is the group header row, so
        ' the note becomes the group's comment.
        nota.frmFrom = f
        nota.lblidx.Text = "0"
        nota.txtComentario.Text = "Sin almidón"
        nota.btnGuardar.PerformClick()
        f.txtNombre.Text = "Ana"
        f.txtTelefono.Text = "912345678"
        f.txtIdentificacion.Text = "ana@correo.cl"
        ' Entering the customer must raise no message; it opens the payment step.
        Assert.Empty(ConMensajes(Sub() f.btnIngresar.PerformClick()))
        f.btnEfectivo.PerformClick()
        ' CheckBox1 switches to a deposit; an empty amount and one above the 4500 total are both
        ' refused before 2000 is accepted.
        f.CheckBox1.Checked = True
        ' A refused deposit stores no order.
        Assert.Contains("Error, Faltan datos para abonar", ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
        f.txtTotalAbono.Text = "5000"
        Assert.Contains("Error, El abono no puede ser mayor al total", ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
        f.txtTotalAbono.Text = "2000"
        Assert.Contains("Ingreso correcto", ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
        f.Close()
        Dim op = Consulta("select Total,Abono,Saldo,FechaPago,IDCliente from operacion_prenda").Rows.Cast(Of DataRow).Single()
        ' Saldo is Total minus Abono: 4500 − 2000 = 2500.
        Assert.Equal({4500.0, 2000.0, 2500.0}, {CDbl(op("Total")), CDbl(op("Abono")), CDbl(op("Saldo"))})
        Assert.True(IsDBNull(op("FechaPago")))
        Assert.Equal("Ana", Consulta("select Nombre from clientes where IDCliente=" & op("IDCliente")).Rows(0)(0))
        ' Ordering by IDProducto puts the Camisa line first and the kg line second; the kg
        ' subtotal is 1.5 × 2000 = 3000.
        Dim lineas = Consulta("select IDProducto,Cantidad,Unidad,Subtotal,Grupo from operacion_prenda_detalle order by IDProducto").Rows
        Assert.Equal(2, lineas.Count)
        Assert.Equal(1.5, CDbl(lineas(1)("Cantidad")))
        Assert.Equal("kg", lineas(1)("Unidad"))
        Assert.Equal(3000.0, CDbl(lineas(1)("Subtotal")))
        Assert.Equal("Sin almidón", Consulta("select Comentario from grupo_comentario where Grupo=" & lineas(0)("Grupo")).Rows(0)(0))
        ' One payment row holds just the deposit, with medio de pago 1 from btnEfectivo.
        Dim pago = Consulta("select Monto,IDMedioPago from operacion_prenda_pago").Rows.Cast(Of DataRow).Single()
        Assert.Equal(2000.0, CDbl(pago("Monto")))
        Assert.Equal(1, CInt(pago("IDMedioPago")))
    End Sub

    ''' <summary>Paid in full in cash: a total with decimals is stored, charged and given change as shown; an unset SMTP port fails only the mail.</summary>
    <Fact>
    Public Sub PagoCompletoConDecimales()
        Nueva()
        IDUSUARIO = 1
        Dim gen As New clsGeneral
        CODIGOCAJAOPERACION = gen.getUltimoIDCajaOperacion()
        Assert.True(gen.abreCaja("getdate()", ""))
        Productos(2)
        ' At 2500 per kg the 1.3 kg line below comes to 3250.
        Consulta("update productos set Valor=2500 where Unidad='kg'")
        PORTEMAIL = "" ' as login reads it from a fresh base
        Dim f As New Ingresos
        f.Show()
        CType(f.TabControlFamilia.SelectedTab.Controls.Find("1", True).Single(), Button).PerformClick()
        CType(f.pnlProd.Controls.Find("2", True).Single(), Button).PerformClick()
        Dim cantidad As frmCantidad = FormFunctions.GetFormByName(f.Name & "Cant")
        cantidad.txtCantidad.Text = "1,3"
        cantidad.btnAceptar.PerformClick()
        f.txtNombre.Text = "Ana"
        f.txtTelefono.Text = "912345678"
        Assert.Empty(ConMensajes(Sub() f.btnIngresar.PerformClick()))
        ' "5%" leaves the total at 3250; the plain "5" that follows is taken as a percentage: 3250
        ' × 0.95 = 3087.5.
        f.txtdescuento.Text = "5%"
        Assert.Equal("3250", f.lblTotalPagar.Text)
        f.txtdescuento.Text = "5"
        Assert.Equal("3087.5", f.lblTotalPagar.Text)
        f.btnEfectivo.PerformClick()
        f.txtPagaCon.Text = "3100"
        ' Change is 3100 − 3087.5 = 12.5.
        Assert.Equal("12.5", f.lblVuelto.Text)
        ' Mail is asked for while PORTEMAIL is empty, yet the order is still entered.
        f.chkEnviaEmail.Checked = True
        Assert.Contains("Ingreso correcto", ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
        f.Close()
        ' Both the stored total and the single payment are the discounted 3087.5, decimals kept.
        Assert.Equal(3087.5, CDbl(Consulta("select Total from operacion_prenda").Rows(0)(0)))
        Assert.Equal(3087.5, CDbl(Consulta("select Monto from operacion_prenda_pago").Rows.Cast(Of DataRow).Single()(0)))
        MONEDA = 14 : SIMBOLOM = "$" ' as the main window loads them
        ' The printed total keeps the decimals: "$ 3,087.5".
        Assert.Contains(New frmPrincipal().paginasImpresion(1, "PAGO", 0, "", "", False)(0), Function(l) l.Texto = "TOTAL" AndAlso l.Importe = "$ 3,087.5")
    End Sub

    ''' <summary>Camisa picked on the order screen and entered for Ana, which opens the payment tab.</summary>
    Private Shared Sub CamisaParaAna(ByVal f As Ingresos)
        ' Clicks family 1 and then product 1 (Camisa, 1500).
        CType(f.TabControlFamilia.SelectedTab.Controls.Find("1", True).Single(), Button).PerformClick()
        CType(f.pnlProd.Controls.Find("1", True).Single(), Button).PerformClick()
        f.txtNombre.Text = "Ana"
        f.txtTelefono.Text = "912345678"
        Assert.Empty(ConMensajes(Sub() f.btnIngresar.PerformClick()))
    End Sub

    ''' <summary>A product taken out of the catalogue while on the screen: no order is kept and none is reported as entered.</summary>
    <Fact>
    Public Sub OrdenConProductoBorradoNoSeGuarda()
        Nueva()
        IDUSUARIO = 1
        Dim gen As New clsGeneral
        CODIGOCAJAOPERACION = gen.getUltimoIDCajaOperacion()
        Assert.True(gen.abreCaja("getdate()", ""))
        Productos(2)
        Dim f As New Ingresos
        f.Show()
        CamisaParaAna(f)
        ' The product is deleted after it is already on the screen's grid, so saving the order
        ' fails.
        Consulta("delete from productos where IDProducto=1")
        f.btnEfectivo.PerformClick()
        ' Exactly one message appears, the failure; no success message.
        Assert.Equal({"Vuelva a intentarlo mas tarde,no se ha podido insertar"}, ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
        f.Close()
        ' Neither an order nor a payment row is left behind.
        Assert.Empty(Consulta("select * from operacion_prenda").Rows)
        Assert.Empty(Consulta("select * from operacion_prenda_pago").Rows)
    End Sub

    ''' <summary>Under a comma-decimal culture: a deposit with decimals is taken, and closing the register stores its amounts.</summary>
    <Fact>
    Public Sub AbonoConComaYCierreDeCaja()
        Nueva()
        IDUSUARIO = 1
        IDPERFIL = 1
        Productos(2)
        EnChile(Sub()
                    Dim caja As New frmCaja
                    caja.Show()
                    ' Here the register is opened through frmCaja, which the close below acts on.
                    caja.btnAbrirCaja.PerformClick()
                    Dim f As New Ingresos
                    f.Show()
                    CamisaParaAna(f)
                    f.btnEfectivo.PerformClick()
                    f.CheckBox1.Checked = True
                    ' "1000,5" is read as 1000.5 under the comma culture; the Saldo is 1500 −
                    ' 1000.5 = 499.5.
                    f.txtTotalAbono.Text = "1000,5"
                    Assert.Contains("Ingreso correcto", ConMensajes(Sub() f.btnIngresarOrden.PerformClick()))
                    f.Close()
                    caja.actualizaGrilla()
                    ' ConMensajes answers the close confirmation with Yes.
                    Assert.Contains("Cierre correcto", ConMensajes(Sub() caja.btnCerrarCaja.PerformClick(), DialogResult.Yes))
                End Sub)
        Dim op = Consulta("select Abono,Saldo from operacion_prenda").Rows(0)
        Assert.Equal({1000.5, 499.5}, {CDbl(op("Abono")), CDbl(op("Saldo"))})
        ' Leaving out the ABRIR row leaves the cash movement and the CERRAR row, both closed, both
        ' 1000.5.
        Dim cierre = Consulta("select Operacion,Total from caja_usuario where Abierto=0 and Operacion<>'ABRIR' order by IDCajaUsuario").Rows
        Assert.Equal({"Efectivo", "CERRAR"}, cierre.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal({1000.5, 1000.5}, cierre.Cast(Of DataRow).Select(Function(r) CDbl(r(1))))
    End Sub

    <Fact>
    Public Sub DemoConMasDeDiezProductosNoArmaLaPantalla()
        Nueva()
        ' Eleven products exceed the demo's limit of ten.
        Productos(11)
        Dim f As New Ingresos
        ' Showing the screen raises exactly one message, and no family tab is built.
        Assert.Contains("Versión de prueba no permite mas de 10 productos", ConMensajes(Sub() f.Show()).Single())
        Assert.Equal(0, f.TabControlFamilia.TabPages.Count)
        f.Close()
    End Sub
End Class
