Public Class frmPagarFecha

    Private Sub btnPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagar.Click
        ' Closing first makes Show open a fresh frmCobrar without earlier values.
        frmCobrar.Close()
        frmCobrar.Show()
        ' Needs a selected row in dgvIngresos, and columns 0, 7, 5, 6 and 11 must match its
        ' layout.
        frmCobrar.lblid.Text = frmListaIngresos.dgvIngresos.Item(0, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.lblTotalPagar.Text = frmListaIngresos.dgvIngresos.Item(7, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.lbltotalsdcto.Text = frmListaIngresos.dgvIngresos.Item(5, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.txtdescuento.Text = frmListaIngresos.dgvIngresos.Item(6, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.txtdescuento.Enabled = False
        frmCobrar.lblcliente.Text = frmListaIngresos.dgvIngresos.Item(11, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        ' Stored already wrapped in single quotes.
        frmCobrar.fechaPago = "'" + dtFecha.Value.ToString("yyyy-MM-dd HH:mm:ss") + "'"

        Me.Close()
        frmCobrar.Focus()
    End Sub
End Class
