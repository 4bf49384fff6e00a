''' <summary>The customer maintenance window, frmClientes, and its opener frmSeleccionaCliente.</summary>
Public Class ClientesTests
    <Fact>
    Public Sub ClienteSeAgregaModificaYElimina()
        Nueva()
        Dim f As New frmClientes
        f.Show()
        f.btnNuevo.PerformClick()
        f.txtRut.Text = "ana@correo.cl"
        f.txtNombre.Text = "Ana Perez"
        f.txtCiudad.Text = "Talca"
        f.txtTelefono.Text = "555"
        f.txtDireccion.Text = "Calle 1"
        ' ConMensajes returns a List(Of String), so Assert.Contains needs one shown text that
        ' equals this one exactly; a substring does not count.
        Assert.Contains("Se ha Insertado correctamente", ConMensajes(Sub() f.btnGuardar.PerformClick()))
        Dim r = Consulta("select * from clientes").Rows
        Assert.Equal(1, r.Count)
        Assert.Equal({"ana@correo.cl", "Ana Perez", "Talca", "555", "Calle 1"}, {r(0)("Rut"), r(0)("Nombre"), r(0)("Ciudad"), r(0)("Telefono"), r(0)("Direccion")})
        ' Searching with upper-case PEREZ, and later with lower-case soto, must still find the
        ' same customer.
        f.txtbuscar.Text = "PEREZ"
        f.btnBuscar.PerformClick()
        Assert.Equal("555", f.txtTelefono.Text)
        f.btnModificar.PerformClick()
        f.txtNombre.Text = "Ana Soto"
        f.txtCiudad.Text = "Linares"
        Assert.Contains("Se ha Modificado correctamente", ConMensajes(Sub() f.btnGuardar.PerformClick()))
        r = Consulta("select * from clientes").Rows
        Assert.Equal(1, r.Count)
        Assert.Equal({"ana@correo.cl", "Ana Soto", "Linares", "555", "Calle 1"}, {r(0)("Rut"), r(0)("Nombre"), r(0)("Ciudad"), r(0)("Telefono"), r(0)("Direccion")})
        f.txtbuscar.Text = "soto"
        f.btnBuscar.PerformClick()
        ' The delete asks first, and answering Yes lets it go on. After that, both the table and
        ' the grid must be empty.
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() f.btnEliminar.PerformClick(), DialogResult.Yes))
        Assert.Equal(0, Consulta("select * from clientes").Rows.Count)
        Assert.Equal(0, f.dgvClientes.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub NombreVacioNoSeGuarda()
        Nueva()
        Dim f As New frmClientes
        f.Show()
        f.btnNuevo.PerformClick()
        f.txtRut.Text = "sin@nombre.cl"
        ' With no name, Guardar must stop at this warning and store nothing.
        Assert.Contains("Faltan datos", ConMensajes(Sub() f.btnGuardar.PerformClick()))
        Assert.Equal(0, Consulta("select * from clientes").Rows.Count)
        f.Close()
    End Sub

    ''' <summary>Agregar opens frmClientes, and what it stores is listed for picking.</summary>
    <Fact>
    Public Sub AgregarAbreClientesYElClienteSeListaParaElegir()
        Nueva()
        Dim s As New frmSeleccionaCliente
        s.Show()
        s.btnAgregar.PerformClick()
        ' The form checked is the project's default frmClientes instance, which must be visible
        ' after Agregar.
        Dim f = TelvaRa.My.MyProject.Forms.frmClientes
        Assert.True(f.Visible)
        f.btnNuevo.PerformClick()
        f.txtNombre.Text = "Luis Rojas"
        f.txtTelefono.Text = "777"
        ConMensajes(Sub() f.btnGuardar.PerformClick())
        f.Close()
        ' A new selector is opened so that its list reflects the customer saved above.
        s = New frmSeleccionaCliente
        s.Show()
        ' The grid's blank new row is skipped, and cell 2 must hold the name in exactly one row.
        Assert.Equal(1, s.dgvClientes.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow AndAlso x.Cells(2).Value = "Luis Rojas").Count)
        s.Close()
    End Sub
End Class
