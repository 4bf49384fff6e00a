''' <summary>
''' Shows the pending and the already assigned work for one number typed into the search box, and
''' lets the user start or delete assignments from right-click menus on the two grids. Pressing
''' Enter or clicking search runs buscaCodigo, which parses the text and hands the number to grilla,
''' which rebinds both grids from objOperarios. Assigning copies values from the selected pending
''' row into the default instance of frmNuevaAsignacion. Deleting checks the selected assignment,
''' asks for confirmation, calls objOperarios and, on success, reruns the same search so both grids
''' reload.
''' </summary>
Public Class frmAsignacionTrabajo
    Dim objOperarios As clsOperarios = New clsOperarios
    Dim objProductos As clsProductos = New clsProductos
    Dim objOrden As clsOrdenes = New clsOrdenes
    Dim objGeneral As clsGeneral = New clsGeneral

    Private Sub frmAsignacionTrabajo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvPorAsignar.ContextMenuStrip = ContextMenuStrip1
        dgvAsignaciones.ContextMenuStrip = ContextMenuStrip2
    End Sub
    ''' <summary>
    ''' Both grids are rebound to new results for the same id on every call, so any earlier
    ''' selection in either grid is lost.
    ''' </summary>
    Sub grilla(ByVal idoperacion As Integer)
        dgvPorAsignar.DataSource = objOperarios.trabajoPorAsignar(idoperacion)
        dgvPorAsignar.Refresh()
        dgvAsignaciones.DataSource = objOperarios.trabajoAsignado(idoperacion)
        dgvAsignaciones.Refresh()
    End Sub
    
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        buscaCodigo()
    End Sub
    Sub buscaCodigo()
        If txtbuscar.Text <> "" Then
            Dim Cadena1 As String = txtbuscar.Text
            ' The number is taken from the text after an N when splitting gives exactly two parts;
            ' otherwise the first part is used. For example, "N123" splits to {"", "123"} and
            ' gives 123, "45" gives 45, and "1N2N3" gives three parts and so uses 1.
            Dim partes() As String = Cadena1.Split("N")
            Try
                If partes.Length = 2 Then
                    grilla(CInt(partes(1)))
                Else
                    grilla(CInt(partes(0)))
                End If
            Catch ex As Exception
                ' Any exception inside the Try shows this message, including failures raised while
                ' loading the grids, not only text that CInt cannot convert.
                MessageBox.Show("Revise que orden sea entera", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' An empty search box clears only the pending grid, and dgvAsignaciones keeps whatever
            ' it last showed.
            dgvPorAsignar.DataSource = New DataTable
            dgvPorAsignar.Refresh()
        End If
    End Sub
   
    Private Sub dgvPorAsignar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPorAsignar.CellContentClick

    End Sub

    Private Sub dgvPorAsignar_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvPorAsignar.RowPostPaint

    End Sub

    Private Sub dgvPorAsignar_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPorAsignar.SelectionChanged

    End Sub

    Private Sub txtbuscar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbuscar.KeyPress
        ' Chr(13) is the Enter key, so Enter runs the same search as the button.
        If e.KeyChar = Chr(13) Then
            buscaCodigo()
        End If
    End Sub

    Private Sub txtbuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbuscar.TextChanged

    End Sub

    Private Sub AsignarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsignarToolStripMenuItem.Click
        ' OrElse stops the cell read when there is no current row, and the DBNull test keeps CInt
        ' from failing on an empty id cell.
        If dgvPorAsignar.CurrentRow Is Nothing OrElse IsDBNull(dgvPorAsignar.Item(0, dgvPorAsignar.CurrentRow.Index).Value) Then
            MessageBox.Show("Seleccione registro", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Column positions follow the table returned by trabajoPorAsignar: 0 order id, 4 quantity,
        ' 5 product, 7 category, 8 unit value, 9 group. Reordering those columns breaks these
        ' reads.
        Dim idorden As Integer = CInt(dgvPorAsignar.Item(0, dgvPorAsignar.CurrentRow.Index).Value)
        Dim cantidad As Integer = CInt(dgvPorAsignar.Item(4, dgvPorAsignar.CurrentRow.Index).Value)
        Dim idproducto As Integer = CInt(dgvPorAsignar.Item(5, dgvPorAsignar.CurrentRow.Index).Value)
        Dim idcategoria As Integer = CInt(dgvPorAsignar.Item(7, dgvPorAsignar.CurrentRow.Index).Value)
        Dim valorUnitario As Double = CDbl(dgvPorAsignar.Item(8, dgvPorAsignar.CurrentRow.Index).Value)
        Dim grupo As Integer = CInt(dgvPorAsignar.Item(9, dgvPorAsignar.CurrentRow.Index).Value)
        Dim texto As String
        ' The caption joins columns 3, 2 and 1 in that order with "->", so values A, B and C read
        ' "A->B->C".
        texto = dgvPorAsignar.Item(3, dgvPorAsignar.CurrentRow.Index).Value & "->" & dgvPorAsignar.Item(2, dgvPorAsignar.CurrentRow.Index).Value & "->" & dgvPorAsignar.Item(1, dgvPorAsignar.CurrentRow.Index).Value
        ' The form is shown before its labels are filled, and cboOperario1 runs only after all the
        ' labels and the quantity limit are set.
        frmNuevaAsignacion.Show()
        frmNuevaAsignacion.lblTexto.Text = texto
        frmNuevaAsignacion.lblOrden.Text = idorden
        frmNuevaAsignacion.lblProductoId.Text = idproducto
        frmNuevaAsignacion.lblIdCategoria.Text = idcategoria
        ' The quantity chosen on the new form cannot exceed the quantity in the selected pending
        ' row.
        frmNuevaAsignacion.numCantidad.Maximum = cantidad
        frmNuevaAsignacion.lblnewValuexUni.Text = valorUnitario
        frmNuevaAsignacion.lblGrupo.Text = grupo
        frmNuevaAsignacion.cboOperario1()
        frmNuevaAsignacion.Focus()
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        If dgvAsignaciones.CurrentRow Is Nothing OrElse IsDBNull(dgvAsignaciones.Item(0, dgvAsignaciones.CurrentRow.Index).Value) Then
            MessageBox.Show("Seleccione registro", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim idasignacion As Integer = CInt(dgvAsignaciones.Item(0, dgvAsignaciones.CurrentRow.Index).Value)
        ' Column 10 acts as a flag: 0 blocks deletion with the paid message, and any other value
        ' lets deletion go on.
        Dim modificable As Integer = CInt(dgvAsignaciones.Item(10, dgvAsignaciones.CurrentRow.Index).Value)
        If modificable = 0 Then
            MessageBox.Show("No se puede eliminar registro ya pagado", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("¿Está seguro de eliminar asignación nro " & idasignacion & " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' On success buscaCodigo reruns with the current search text, which reloads both grids.
        If objOperarios.eliminaOperarioAsignacion(idasignacion) Then
            MessageBox.Show("Eliminado correctamente", "Sistema")
            buscaCodigo()
        Else
            MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
