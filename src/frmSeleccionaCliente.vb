''' <summary>
''' Shows a grid of clients and hands the chosen one back to an Ingresos form. On load the grid is
''' filled by listarClientes with both filters empty, and the search button reloads it with the
''' typed text as the second filter. Double-clicking a row copies four of its cells into the text
''' boxes of the form held in frmFrom, then closes this one. frmFrom has to be set before a
''' double-click, or the copy fails and the error is shown in a message box.
''' </summary>
Public Class frmSeleccionaCliente
    Private objCliente As New clsClientes

    Private Sub frmSeleccionaCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvClientes.DataSource = objCliente.listarClientes("", "")
        txtbuscar.Focus()
    End Sub

    Private Sub dgvClientes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClientes.CellContentClick

    End Sub

    ''' <summary>
    ''' Form that receives the selected client and is set from outside this class.
    ''' </summary>
    Public frmFrom As Ingresos

    Private Sub dgvClientes_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClientes.CellDoubleClick
        If dgvClientes.CurrentRow Is Nothing Then Return

        Try
            ' Cells are read by position: column 1 goes to identification, 4 to phone, 2 to name
            ' and 5 to address, so a change to the column order of listarClientes breaks this
            ' mapping.
            frmFrom.txtIdentificacion.Text = dgvClientes.Item(1, dgvClientes.CurrentRow.Index).Value
            frmFrom.txtTelefono.Text = dgvClientes.Item(4, dgvClientes.CurrentRow.Index).Value
            frmFrom.txtNombre.Text = dgvClientes.Item(2, dgvClientes.CurrentRow.Index).Value
            frmFrom.txtDireccion.Text = dgvClientes.Item(5, dgvClientes.CurrentRow.Index).Value
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' Opens the client form so a new client can be added, and drops this selector, which has
        ' to be opened again to pick that client.
        frmClientes.Show()
        Close()
    End Sub

    Private Sub btnBucar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBucar.Click
        dgvClientes.DataSource = objCliente.listarClientes("", txtbuscar.Text)
    End Sub

    Private Sub txtbuscar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbuscar.KeyPress
        ' Enter (character 13) only moves focus to the search button, so the search still runs on
        ' the button's own click.
        If (e.KeyChar = ChrW(13)) Then btnBucar.Focus()
    End Sub

    Private Sub txtbuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbuscar.TextChanged

    End Sub
End Class
