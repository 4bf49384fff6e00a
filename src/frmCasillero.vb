''' <summary>
''' Windows Forms maintenance screen for locker records that lists them in a grid, copies a selected
''' or searched record into edit fields, and saves changes through the shared clsGeneral instance.
''' On load the category combo is filled before the grid, so a category ID from a row can be matched
''' against the list. Selecting or finding a record shows it read-only, and Nuevo or Modificar
''' unlocks the fields and enables Guardar. Guardar inserts or updates depending on the hidden
''' txtIDCasillero value, where "0" means a new record.
''' </summary>
Public Class frmCasillero

    ''' <summary>
    ''' Single data-access object used for every grid load, lookup, insert and update on this form.
    ''' </summary>
    Dim objGeneral As New clsGeneral
    Public Sub actualizaGrilla()
        dgvCasilleros.DataSource = objGeneral.getCasillerosMantenedor
        ' Each refresh locks saving until Nuevo or Modificar turns Guardar back on.
        btnGuardar.Enabled = False

    End Sub

    Public Sub categoriacasillero()
        Dim dt As DataTable = New DataTable
        dt = objGeneral.getCategoriasCasillero
        cboClasificacion.DataSource = dt
        ' The combo shows "Nombre" but SelectedValue returns "ID", which is what save passes and
        ' what selection and search assign.
        cboClasificacion.DisplayMember = "Nombre"
        cboClasificacion.ValueMember = "ID"
    End Sub

    Public Sub desabilitaCajas()
        chkactivo.Enabled = False
        txtNombre.Enabled = False
        txtCodigo.Enabled = False
        cboClasificacion.Enabled = False
    End Sub

    Public Sub habilitaCajas()
        chkactivo.Enabled = True
        txtNombre.Enabled = True
        txtCodigo.Enabled = True
        cboClasificacion.Enabled = True
    End Sub

    Public Sub limpiaCajas()
        ' "0" is the marker btnGuardar reads to choose insert instead of update.
        txtIDCasillero.Text = "0"
        txtCodigo.Text = ""
        txtNombre.Text = ""
    End Sub

    Private Sub frmCasillero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Categories load first so setting SelectedValue from a grid row finds a matching item.
        categoriacasillero()
        actualizaGrilla()
    End Sub

    Private Sub dgvCasilleros_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCasilleros.CellContentClick

    End Sub

    Private Sub dgvCasilleros_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCasilleros.SelectionChanged
        ' With no current row, for example an empty grid, there is nothing to copy.
        If dgvCasilleros.CurrentRow Is Nothing Then
            Return
        End If

        ' Any exception while copying cells is caught and ignored, which can leave some fields
        ' filled from this row and others unchanged.
        Try
            ' Column positions are fixed: 0 ID, 1 code, 2 name, 3 active flag, 4 category ID.
            txtIDCasillero.Text = dgvCasilleros.Item(0, dgvCasilleros.CurrentRow.Index).Value
            txtCodigo.Text = dgvCasilleros.Item(1, dgvCasilleros.CurrentRow.Index).Value
            txtNombre.Text = dgvCasilleros.Item(2, dgvCasilleros.CurrentRow.Index).Value
            ' Only a flag equal to 1 counts as active; 0 or any other number unchecks the box.
            If dgvCasilleros.Item(3, dgvCasilleros.CurrentRow.Index).Value = 1 Then
                chkactivo.Checked = True
            Else
                chkactivo.Checked = False
            End If
            cboClasificacion.SelectedValue = dgvCasilleros.Item(4, dgvCasilleros.CurrentRow.Index).Value
            desabilitaCajas()
            btnGuardar.Enabled = False
            btnModificar.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Chr(13) is Enter, which moves focus from code to name.
        If e.KeyChar = Chr(13) Then
            txtNombre.Focus()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' The checkbox is stored as an integer flag, 1 checked and 0 unchecked.
        Dim activo As Integer = 0
        If (chkactivo.Checked = True) Then
            activo = 1
        End If
        ' Both code and name must be non-empty; the category is not checked here.
        If txtCodigo.Text <> "" And txtNombre.Text <> "" Then
            ' The text is converted to a number, so "0" left by limpiaCajas inserts, while "12"
            ' from a selected row updates record 12.
            If txtIDCasillero.Text > 0 Then
                If (objGeneral.updateCasillero(txtIDCasillero.Text, txtCodigo.Text, txtNombre.Text, activo, cboClasificacion.SelectedValue)) = True Then
                    MessageBox.Show("Se ha Modificado correctamente")
                    ' Fields are cleared and locked, then the grid reload also disables Guardar.
                    limpiaCajas()
                    desabilitaCajas()
                    actualizaGrilla()
                Else
                    MessageBox.Show("Verifique datos sean Correctos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'codigo para insertar nuevo casillero
                If objGeneral.addCasillero(txtCodigo.Text, txtNombre.Text, activo, cboClasificacion.SelectedValue) = True Then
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
        ' Clearing after enabling resets the ID to "0", so the next save inserts.
        limpiaCajas()
        btnGuardar.Enabled = True
        txtCodigo.Focus()

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Only tests that the ID text is non-empty; "0" after a clear also passes.
        If txtIDCasillero.Text <> "" Then
            habilitaCajas()
            btnGuardar.Enabled = True
        Else
            btnGuardar.Enabled = False
            MessageBox.Show("No ha seleccionado casillero a Modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub txtbuscar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbuscar.KeyPress
        If e.KeyChar = Chr(13) Then
            btnBuscar.Focus()
        End If
    End Sub

    Private Sub txtbuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbuscar.TextChanged

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dtCasillero As New DataTable
        ' An empty search term leaves the new empty table, so control reaches the not-found
        ' branch.
        If txtbuscar.Text <> "" Then
            'codigo para buscar
            dtCasillero = objGeneral.getCasilleroxCodigo(txtbuscar.Text)
        End If
        If dtCasillero.Rows.Count > 0 Then
            ' When several rows match, only the first is shown.
            txtIDCasillero.Text = dtCasillero.Rows(0).Item("ID")
            txtNombre.Text = dtCasillero.Rows(0).Item("Nombre")
            txtCodigo.Text = dtCasillero.Rows(0).Item("Codigo")
            If dtCasillero.Rows(0).Item("Activo") = 1 Then
                chkactivo.Checked = True
            Else
                chkactivo.Checked = False
            End If
            ' IDCategoriaCasillero selects the matching combo item by its ID value.
            cboClasificacion.SelectedValue = dtCasillero.Rows(0).Item("IDCategoriaCasillero")
            desabilitaCajas()
            btnGuardar.Enabled = False
            btnModificar.Enabled = True
        Else
            MessageBox.Show("No se ha localizado registro")
            ' Not-found clears the search box and the fields, and disables both Guardar and
            ' Modificar.
            txtbuscar.Text = ""
            txtbuscar.Focus()
            limpiaCajas()
            btnGuardar.Enabled = False
            btnModificar.Enabled = False
        End If
    End Sub
End Class
