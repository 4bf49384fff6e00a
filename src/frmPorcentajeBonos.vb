''' <summary>
''' Maintains bonus percentage records, each linking a category, an operator and a percentage. Load
''' fills two category combos and two operator combos, binds the grid and locks editing for profiles
''' other than 1. The B combos and the three radio buttons filter the grid; cboCategoria,
''' cboOperario and txtPorcentaje edit one record. Selecting a grid row copies that record into the
''' edit fields and locks them, and Nuevo or Modificar unlock them. The text of txtIDPorcentajeBono
''' is shared state: "0" makes Guardar insert and makes Modificar and Eliminar refuse, while any
''' other value is the record that gets updated or deleted.
''' </summary>
Public Class frmPorcentajeBonos
    ''' <summary>
    ''' objProductos supplies only the category list; objOperarios supplies the operator list and
    ''' every read and write of percentage records.
    ''' </summary>
    Dim objProductos As New clsProductos
    Dim objOperarios As New clsOperarios
    Private Sub frmPorcentajeBonos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbofamilia1()
        cbofamilia2()
        cboOperario1()
        cboOperario2()
        ' grilla runs after all four combos are bound, so the filter combos already hold a value;
        ' if no radio button is checked, it leaves the grid empty.
        grilla()
        ' For other profiles the form is read-only: all four edit buttons are disabled, and row
        ' selection keeps Modificar disabled by setting it from IDPERFIL each time.
        If IDPERFIL <> 1 Then
            btnGuardar.Enabled = False
            btnEliminar.Enabled = False
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each combo gets its own table from a separate call; if two combos shared one DataTable, they
    ''' would share the current position and move together.
    ''' </summary>
    Sub cbofamilia1()
        Dim Tabla As New DataTable
        Tabla = objProductos.listarCategorias()
        cboCategoria.DataSource = Tabla
        cboCategoria.DisplayMember = "Descripcion"
        cboCategoria.ValueMember = "IDCategoria"
    End Sub
    Sub cbofamilia2()
        Dim Tabla As New DataTable
        Tabla = objProductos.listarCategorias()
        cboFamiliaB.DataSource = Tabla
        cboFamiliaB.DisplayMember = "Descripcion"
        cboFamiliaB.ValueMember = "IDCategoria"
    End Sub

    Sub cboOperario1()
        Dim Tabla As New DataTable
        Tabla = objOperarios.listarcomboOperarios()
        cboOperario.DataSource = Tabla
        cboOperario.DisplayMember = "Nombre"
        cboOperario.ValueMember = "IDOperario"
    End Sub
    Sub cboOperario2()
        Dim Tabla As New DataTable
        Tabla = objOperarios.listarcomboOperarios()
        cboOperarioB.DataSource = Tabla
        cboOperarioB.DisplayMember = "Nombre"
        cboOperarioB.ValueMember = "IDOperario"
    End Sub
    ''' <summary>
    ''' The three arguments are category, operator and a show-all flag, and 0 leaves that filter
    ''' unused; category 3 under rdFamilia calls (3, 0, False). A DBNull selection skips the reload
    ''' and leaves the grid as it was.
    ''' </summary>
    Sub grilla()
        If rdFamilia.Checked And Not IsDBNull(cboFamiliaB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(CInt(cboFamiliaB.SelectedValue), 0, False)
        ElseIf rdOperario.Checked And Not IsDBNull(cboOperarioB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(0, CInt(cboOperarioB.SelectedValue), False)
        ElseIf rdTodos.Checked Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(0, 0, True)
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on the radio that is unchecked and on the one that is checked; the
    ''' Checked test lets only the newly checked radio reload.
    ''' </summary>
    Private Sub rdFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdFamilia.CheckedChanged
        If rdFamilia.Checked And Not IsDBNull(cboFamiliaB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(CInt(cboFamiliaB.SelectedValue), 0, False)
        End If
    End Sub
    Private Sub rdOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdOperario.CheckedChanged
        If rdOperario.Checked And Not IsDBNull(cboOperarioB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(0, CInt(cboOperarioB.SelectedValue), False)
        End If
    End Sub
    Private Sub rdTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdTodos.CheckedChanged
        If rdTodos.Checked Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(0, 0, True)
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' The combo values are compared late-bound against 0, and txtPorcentaje must not be empty;
        ' after limpiaCajas it holds "0", so a zero percentage passes.
        If cboCategoria.SelectedValue > 0 And cboOperario.SelectedValue > 0 And txtPorcentaje.Text <> "" Then
            ' The ID text decides the action: "0" from Nuevo or limpiaCajas inserts, and an ID
            ' copied from a selected row, such as 12, updates record 12.
            If txtIDPorcentajeBono.Text > 0 Then
                If objOperarios.modificaPorcentajeOperario(txtIDPorcentajeBono.Text, cboCategoria.SelectedValue, cboOperario.SelectedValue, txtPorcentaje.Text) Then
                    limpiaCajas()
                    desabilitaCajas()
                    grilla()
                Else
                    ' The failure path leaves the fields enabled and filled, so the user can
                    ' change the category or operator and press Guardar again.
                    MessageBox.Show("No se pudo modificar, puede que ya exista operario con dicha familia", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                If objOperarios.insertaPorcentajeOperario(cboCategoria.SelectedValue, cboOperario.SelectedValue, txtPorcentaje.Text) Then
                    limpiaCajas()
                    desabilitaCajas()
                    grilla()
                Else
                    MessageBox.Show("No se pudo insertar, puede que ya exista operario con dicha familia", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Verifique datos sean Correctos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Within the range ',' to '9', the explicit tests drop ',', '-', '.' and '/', so only digits
    ''' and backspace (Chr(8)) get through; 'a' is above '9' and is dropped.
    ''' </summary>
    Private Sub txtPorcentaje_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorcentaje.KeyPress
        ' Setting KeyChar to Chr(0) discards the key. Minus, plus, point, comma and slash are
        ' rejected so no sign or decimal part can be typed, and MaxLength 3 caps the field at three
        ' characters.
        If ((e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8)) Or e.KeyChar = "-" Or e.KeyChar = "+" Or e.KeyChar = "." Or e.KeyChar = "," Or e.KeyChar = "/" Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentaje.TextChanged

    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' The fields are enabled before limpiaCajas moves focus, so cboCategoria is enabled when
        ' it receives focus. The combos keep their previous selections.
        habilitaCajas()
        limpiaCajas()
        txtIDPorcentajeBono.Text = "0"
        btnGuardar.Enabled = True
    End Sub
    Sub desabilitaCajas()
        txtPorcentaje.Enabled = False
        cboCategoria.Enabled = False
        cboOperario.Enabled = False
    End Sub
    Sub habilitaCajas()
        txtPorcentaje.Enabled = True
        cboCategoria.Enabled = True
        cboOperario.Enabled = True
    End Sub
    ''' <summary>
    ''' Resetting the ID to "0" also makes Modificar and Eliminar refuse until a row is selected
    ''' again.
    ''' </summary>
    Sub limpiaCajas()
        txtIDPorcentajeBono.Text = "0"
        txtPorcentaje.Text = "0"
        cboCategoria.Focus()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' A non-zero ID can only come from row selection, because Nuevo and limpiaCajas both set
        ' it back to "0".
        If txtIDPorcentajeBono.Text <> "0" Then
            habilitaCajas()
            ' The ID box stays locked, so the record being updated cannot change while it is
            ' edited.
            txtIDPorcentajeBono.Enabled = False
            btnGuardar.Enabled = True
        Else
            btnGuardar.Enabled = False
            MessageBox.Show("No ha seleccionado registro a Modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub dgvPorcentajes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPorcentajes.CellContentClick

    End Sub

    Private Sub dgvPorcentajes_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvPorcentajes.SelectionChanged
        If dgvPorcentajes.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Try
            ' The columns are read by position: 0 is the ID, 3 the percentage, 4 the category ID
            ' and 5 the operator ID. These indices depend on the column order that
            ' listarPorcentajeOperarios returns.
            txtIDPorcentajeBono.Text = dgvPorcentajes.Item(0, dgvPorcentajes.CurrentRow.Index).Value
            cboCategoria.SelectedValue = dgvPorcentajes.Item(4, dgvPorcentajes.CurrentRow.Index).Value
            cboOperario.SelectedValue = dgvPorcentajes.Item(5, dgvPorcentajes.CurrentRow.Index).Value
            txtPorcentaje.Text = dgvPorcentajes.Item(3, dgvPorcentajes.CurrentRow.Index).Value
            desabilitaCajas()
            ' Selecting a row locks the fields; Modificar, for profile 1 only, must be pressed
            ' before Guardar is enabled again.
            btnGuardar.Enabled = False
            btnModificar.Enabled = IDPERFIL = 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If txtIDPorcentajeBono.Text <> "0" Then
            ' Answering No leaves everything unchanged; only the ID text is sent to the delete
            ' call.
            If MessageBox.Show("Está seguro de eliminar " + txtIDPorcentajeBono.Text + " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
            If objOperarios.eliminarOperarioCategoriaBono(txtIDPorcentajeBono.Text) Then
                MessageBox.Show("Eliminado correctamente", "Sistema")
                ' The fields are not cleared here; they change only when the reloaded grid changes
                ' the selection.
                grilla()
            Else
                MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Faltan Datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The filter combos reload the grid only when their own radio button is checked. This handler
    ''' can also fire while Load binds the combo.
    ''' </summary>
    Private Sub cboOperarioB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOperarioB.SelectedIndexChanged
        If rdOperario.Checked And Not IsDBNull(cboOperarioB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(0, CInt(cboOperarioB.SelectedValue), False)
        End If
    End Sub

    Private Sub cboFamiliaB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFamiliaB.SelectedIndexChanged
        If rdFamilia.Checked And Not IsDBNull(cboFamiliaB.SelectedValue) Then
            dgvPorcentajes.DataSource = objOperarios.listarPorcentajeOperarios(CInt(cboFamiliaB.SelectedValue), 0, False)
        End If
    End Sub
End Class
