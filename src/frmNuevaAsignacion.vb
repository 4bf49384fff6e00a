''' <summary>
''' Records a quantity of an order's product as assigned to an operator. cboOperario1 must run after
''' the hidden labels (category, product, order, group, unit value) are filled, so that the combo
''' lists operators of that category. Saving inserts the assignment with those label values and then
''' reloads frmAsignacionTrabajo's grid for the same order.
''' </summary>
Public Class frmNuevaAsignacion
    Dim objOperarios As New clsOperarios

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' An empty combo or a non-positive IDOperario fails this test and shows the error message
        ' instead of saving.
        If cboOperario.SelectedValue > 0 Then
            If MessageBox.Show("¿Está seguro que desea asignar " & numCantidad.Value & " " & lblTexto.Text & " a " & cboOperario.Text & " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                ' The timestamp is sent as text in "yyyy-MM-dd HH:mm:ss" form, and a False result
                ' is reported as a likely existing assignment.
                If objOperarios.insertaOperarioAsignacion(lblProductoId.Text, cboOperario.SelectedValue, lblOrden.Text, numCantidad.Value, Now.ToString("yyyy-MM-dd HH:mm:ss"), lblIdCategoria.Text, lblnewValuexUni.Text, lblGrupo.Text) Then
                    ' The grid for this order is reloaded before this form closes, so the new
                    ' assignment shows there.
                    frmAsignacionTrabajo.grilla(lblOrden.Text)
                    Close()
                    MessageBox.Show("Operación correcta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo insertar, puede que ya exista familia asignada a un operario", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Seleccione opeario", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub frmNuevaAsignacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Sub cboOperario1()
        Dim resultado As New DataTable
        ' The operators are filtered by lblIdCategoria, so that label must be set before this
        ' method is called.
        resultado = objOperarios.listarcomboOperariosxCategoria(lblIdCategoria.Text)
        cboOperario.DataSource = resultado
        ' The combo shows Nombre but returns IDOperario as SelectedValue, which is what the save
        ' handler checks and passes on.
        cboOperario.DisplayMember = "Nombre"
        cboOperario.ValueMember = "IDOperario"
    End Sub
End Class
