''' <summary>Lockers: maintenance in frmCasillero, assignment to an order line in frmSeleccionarCasillero.</summary>
Public Class CasilleroTests
    <Fact>
    Public Sub CasilleroCreadoModificadoYBuscado()
        Nueva()
        Dim f As New frmCasillero
        f.Show()
        f.btnNuevo.PerformClick()
        f.txtCodigo.Text = "A1"
        f.txtNombre.Text = "Casillero A1"
        f.chkactivo.Checked = True
        ' The first entry in the combo is stored as category 3, as checked below, so its index and
        ' its id differ.
        f.cboClasificacion.SelectedIndex = 0
        ConMensajes(Sub() f.btnGuardar.PerformClick())
        Dim fila = Consulta("select ID,Nombre,IDEstado,IDCategoriaCasillero from casillero where Codigo='A1'").Rows(0)
        Assert.Equal(1, CInt(fila("IDEstado")))
        Assert.Equal(3, CInt(fila("IDCategoriaCasillero")))
        ' Loads the stored ID by hand, so that Modificar and the next Guardar act on that row.
        f.txtIDCasillero.Text = fila("ID")
        f.btnModificar.PerformClick()
        f.txtNombre.Text = "Casillero grande"
        ConMensajes(Sub() f.btnGuardar.PerformClick())
        f.txtbuscar.Text = "A1"
        ' An empty list means the search showed no message box, and the fields checked below come
        ' from the found row.
        Assert.Empty(ConMensajes(Sub() f.btnBuscar.PerformClick()))
        Assert.Equal("Casillero grande", f.txtNombre.Text)
        Assert.Equal(3, CInt(f.cboClasificacion.SelectedValue))
        f.Close()
    End Sub

    <Fact>
    Public Sub AsignarCasilleroOcupaPorLaOrden()
        Nueva()
        IDUSUARIO = 1
        Assert.True(New clsGeneral().addCasillero("B7", "Casillero B7", 1, 1))
        Consulta("insert into operacion_prenda(IDCliente,IDUsuario,IDEstado,FechaOperacion) values(1,1,1,'2026-12-01 10:00:00')")
        Consulta("insert into operacion_prenda_detalle(IDOperacion,IDProducto,Cantidad,Subtotal,Grupo) values(1,5,1,1000,2)")
        Dim f As New frmSeleccionarCasillero
        f.Show()
        ' These labels point the form at the order line inserted above: operation 1, product 5,
        ' group 2.
        f.lblIDOperacionPrenda.Text = "1"
        f.lblidProducto.Text = "5"
        f.lblgrupo.Text = "2"
        ' B7 is the only locker, so exactly one button exists across all tabs. Its tab is selected
        ' before the click.
        Dim btn As Button = f.TabControlCasillero.TabPages.Cast(Of TabPage).SelectMany(Function(t) t.Controls.Cast(Of Control)).OfType(Of Button).Single()
        f.TabControlCasillero.SelectedTab = btn.Parent
        Assert.Equal(Drawing.Color.FromArgb(35, 203, 76), btn.BackColor)
        Assert.Empty(ConMensajes(Sub() btn.PerformClick()))
        ' The order line stores the locker's code, not its id.
        Assert.Equal("B7", Consulta("select Casillero from operacion_prenda_detalle").Rows(0)(0))
        ' A new form reads the locker again. Its colour must differ from the one checked before
        ' the assignment, and its text must contain "(1)".
        Dim ocupado As New frmSeleccionarCasillero
        ocupado.Show()
        btn = ocupado.TabControlCasillero.TabPages.Cast(Of TabPage).SelectMany(Function(t) t.Controls.Cast(Of Control)).OfType(Of Button).Single()
        Assert.Equal(Drawing.Color.FromArgb(217, 53, 17), btn.BackColor)
        Assert.Contains("(1)", btn.Text)
        ocupado.Close()
    End Sub
End Class
