''' <summary>The base script and the login's schema upgrade, on the SQL Server Compact stand-in.</summary>
Public Class BaseDatosTests
    <Fact>
    Public Sub ModificaBaseAgregaTablasYColumnasUnaVez()
        ' Lays only the base script and skips modificaBase, so the asserts before the upgrade see
        ' the old schema.
        Nueva(actualiza:=False)
        Dim gen As New clsGeneral
        Assert.False(gen.existeTabla("casillero"))
        Assert.False(gen.existeColumna("productos", "Unidad"))
        Dim login As New frmLogin
        login.modificaBase()
        For Each t In {"grupo_comentario", "operacion_prenda_pago", "operacion_prenda_bono_descuento", "estado_casillero", "casillero", "casillero_operacion", "categoria_casillero", "trabajos_asignacion"}
            Assert.True(gen.existeTabla(t), t)
        Next
        Assert.True(gen.existeColumna("operacion_prenda_detalle", "Casillero"))
        Assert.True(gen.existeColumna("empresa", "Logo"))
        Assert.Equal("money", gen.obtieneTipoColumna("operacion_prenda", "Total"))
        Assert.Equal("", gen.obtieneTipoColumna("operacion_prenda", "NoExiste"))
        Assert.Equal(12, gen.datosConfiguracion.Rows.Count)
        ' A second modificaBase must leave every stored definition unchanged. The temp triggers
        ' that SqlCeConnection.Open adds live in sqlite_temp_master on their own connection, so
        ' they never enter this comparison.
        Dim antes = Consulta("select sql from sqlite_master order by name")
        login.modificaBase()
        Dim despues = Consulta("select sql from sqlite_master order by name")
        Assert.Equal(antes.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString), despues.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        ' A second run must not insert the configuration rows or the three locker states again.
        Assert.Equal(12, gen.datosConfiguracion.Rows.Count)
        Assert.Equal(3, Consulta("select * from estado_casillero").Rows.Count)
    End Sub
    <Fact>
    Public Sub MontosSeLeenComoNumerosYFechasComoFechas()
        Nueva()
        Consulta("insert into clientes(Rut,Nombre,Telefono) values('a@b.cl','Ana','9')")
        Consulta("insert into operacion_prenda(IDCliente,IDUsuario,IDEstado,Total,Abono,Saldo,FechaOperacion,FechaEntrega) values(1,1,1,'4500.5',1000,3500.5,'2026-12-01 10:00:00','2026-12-02 18:00:00')")
        Consulta("insert into operacion_prenda_pago(CodigoCaja,IDOperacion,IDMedioPago,FechaOperacion,Monto) values(1,1,1,'2026-12-01 10:00:00',1000)")
        Dim ord As New clsOrdenes
        Assert.Equal(1, ord.getIDUltimaOperacionPrenda())
        Dim lista = ord.getIngresosFiltrocampo("op.IDOperacion", "1")
        Assert.Equal(4500.5, CDbl(lista.Rows(0)("Total")))
        ' Fill types a column that holds any Double as Double, and whole numbers as Integer. So
        ' 3500.5 plus 1000 adds as numbers to 4500.5.
        Assert.Equal(3500.5 + 1000, lista.Rows(0)("Saldo") + lista.Rows(0)("Abono"))
        Assert.IsType(Of DateTime)(lista.Rows(0)("FechaEntrega"))
        Assert.Equal("Efectivo----", lista.Rows(0)("MedioPago"))
        ' CONVERT(...,121) becomes strftime with %f, which writes seconds as SS.SSS, so 10:00:00
        ' reads back as 10:00:00.000.
        Assert.Equal("2026-12-01 10:00:00.000", ord.getMediosPagoOrdenTable(1).Rows(0)("FechaOperacion"))
    End Sub

    ''' <summary>frmCaja totals the open register from a list whose first amount is whole and a later one is not.</summary>
    <Fact>
    Public Sub CajaConRetiroConDecimales()
        Nueva()
        IDUSUARIO = 1
        Dim f As New frmCaja
        f.Show()
        f.btnAbrirCaja.PerformClick()
        f.txtDinero.Text = "5000"
        ConMensajes(Sub() f.btnIngresar.PerformClick(), DialogResult.Yes)
        f.txtDinero.Text = "1250.5"
        ConMensajes(Sub() f.btnRetirar.PerformClick(), DialogResult.Yes)
        ' The third grid row holds the withdrawal. It must read as the Double 1250.5, even though
        ' the column's first amount, 5000, is whole.
        Assert.Equal(1250.5, f.dgvCaja.Item(1, 2).Value)
        ' 5000 in less 1250.5 out leaves 3749.5.
        Assert.Equal("3749.5", f.lblTotal.Text)
        f.Close()
    End Sub
End Class
