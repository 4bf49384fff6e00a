''' <summary>
''' Customer maintenance screen: a grid lists the customers from clsClientes, and picking a row
''' copies its values into the text boxes as read-only. Nuevo clears the boxes and sets the hidden
''' lblid to "0". Modificar unlocks the boxes of a selected customer. Guardar inserts or updates by
''' that id, and Eliminar deletes after a confirmation. lblid is the shared state that Guardar,
''' Modificar and Eliminar read, and after each successful save or delete the grid is reloaded from
''' the database, which also turns Guardar off.
''' </summary>
Public Class frmClientes

    Dim objCliente As New clsClientes

    ''' <summary>
    ''' Rebinding selects the grid's first row as Buscar does, so SelectionChanged refills the
    ''' boxes. Guardar is switched off afterwards, so nothing can be saved until Nuevo or Modificar.
    ''' </summary>
    Public Sub actualizaGrilla()
        dgvClientes.DataSource = objCliente.listarClientes()
        btnGuardar.Enabled = False
    End Sub

    Public Sub desabilitaCajas()
        txtRut.Enabled = False
        txtNombre.Enabled = False
        txtCiudad.Enabled = False
        txtTelefono.Enabled = False
        txtDireccion.Enabled = False
    End Sub

    Public Sub habilitaCajas()
        txtRut.Enabled = True
        txtNombre.Enabled = True
        txtCiudad.Enabled = True
        txtTelefono.Enabled = True
        txtDireccion.Enabled = True
    End Sub

    Public Sub limpiaCajas()
        lblid.Text = "0"
        txtRut.Text = ""
        txtNombre.Text = ""
        txtCiudad.Text = ""
        txtTelefono.Text = ""
        txtDireccion.Text = ""
    End Sub

    Private Sub frmClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        actualizaGrilla()
    End Sub

    Private Sub dgvClientes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvClientes.SelectionChanged
        ' CurrentRow is Nothing while the grid is being rebound or has been emptied, so there is
        ' nothing to copy.
        If dgvClientes.CurrentRow Is Nothing Then
            Return
        End If

        ' Any failure while reading a cell is swallowed, such as a DBNull value that cannot become
        ' text. That leaves the boxes partly filled and the buttons as they were.
        Try
            ' Columns by position, as listarClientes returns them: 0 IDCliente, 1 Identificacion
            ' (Rut), 2 Nombre, 3 Ciudad, 4 Telefono, 5 Direccion.
            lblid.Text = dgvClientes.Item(0, dgvClientes.CurrentRow.Index).Value
            txtRut.Text = dgvClientes.Item(1, dgvClientes.CurrentRow.Index).Value
            txtNombre.Text = dgvClientes.Item(2, dgvClientes.CurrentRow.Index).Value
            txtCiudad.Text = dgvClientes.Item(3, dgvClientes.CurrentRow.Index).Value
            txtTelefono.Text = dgvClientes.Item(4, dgvClientes.CurrentRow.Index).Value
            txtDireccion.Text = dgvClientes.Item(5, dgvClientes.CurrentRow.Index).Value
            ' Picking a row shows it read-only; editing needs Modificar first.
            desabilitaCajas()
            btnGuardar.Enabled = False
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Only the name is required; every other field may be empty.
        If txtNombre.Text <> "" Then
            Dim cliente As New clsClientes
            cliente.id = lblid.Text
            cliente.run = txtRut.Text
            cliente.nombre = txtNombre.Text
            cliente.ciudad = txtCiudad.Text
            cliente.telefono = txtTelefono.Text
            cliente.direccion = txtDireccion.Text
            ' lblid "0" marks a customer not yet stored, so saving inserts it; any other id
            ' updates that customer.
            If lblid.Text > 0 Then
                If objCliente.actualizarCliente(cliente) Then
                    MessageBox.Show("Se ha Modificado correctamente")
                    limpiaCajas()
                    desabilitaCajas()
                    ' Reloading selects the first row, so the boxes and lblid end up showing that
                    ' customer rather than staying cleared.
                    actualizaGrilla()
                Else
                    MessageBox.Show("Verifique datos sean Correctos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                If objCliente.insertarCliente(cliente) Then
                    MessageBox.Show("Se ha Insertado correctamente")
                    limpiaCajas()
                    desabilitaCajas()
                    actualizaGrilla()
                Else
                    MessageBox.Show("Verifique datos sean Correctos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Faltan datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        habilitaCajas()
        ' Clearing resets lblid to "0", so the next save inserts a new customer.
        limpiaCajas()
        btnGuardar.Enabled = True
        btnModificar.Enabled = False
        btnEliminar.Enabled = False
        txtRut.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' lblid is "0" after Nuevo, after a clear or after a failed search, so Modificar needs a
        ' customer picked from the grid.
        If lblid.Text <> "0" Then
            habilitaCajas()
            btnGuardar.Enabled = True
        Else
            btnGuardar.Enabled = False
            MessageBox.Show("No ha seleccionado cliente a Modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lblid.Text <> "0" Then
            ' Answering No leaves the customer and the form untouched.
            If MessageBox.Show("Está seguro de eliminar " & txtNombre.Text & " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Return
            End If
            If objCliente.eliminarCliente(lblid.Text) Then
                MessageBox.Show("Eliminado correctamente", "Sistema")
                limpiaCajas()
                ' The boxes are not disabled here, but the reload refills them from the first row,
                ' and its selection handler disables them.
                actualizaGrilla()
            Else
                MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Faltan Datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' The grid keeps only the customers whose name contains the text; an empty text lists all.
        ' Binding selects the first match, which fills the fields through SelectionChanged.
        dgvClientes.DataSource = objCliente.listarClientes("", txtbuscar.Text)
        ' An empty result leaves no row to select, so the boxes are cleared by hand and Modificar
        ' and Eliminar are turned off.
        If dgvClientes.Rows.Count = 0 Then
            MessageBox.Show("No se ha localizado registro")
            limpiaCajas()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub
End Class
