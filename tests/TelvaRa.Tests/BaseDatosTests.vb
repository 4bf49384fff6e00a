''' <summary>The base script and the login's schema upgrade, on the SQL Server Compact stand-in.</summary>
Public Class BaseDatosTests
    <Fact>
    Public Sub ModificaBaseAgregaTablasYColumnasUnaVez()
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
        Dim antes = Consulta("select sql from sqlite_master order by name")
        login.modificaBase()
        Dim despues = Consulta("select sql from sqlite_master order by name")
        Assert.Equal(antes.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString), despues.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal(12, gen.datosConfiguracion.Rows.Count)
        Assert.Equal(3, Consulta("select * from estado_casillero").Rows.Count)
    End Sub
End Class
